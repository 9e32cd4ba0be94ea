Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbNGNSetup = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPortMode = New System.Windows.Forms.ComboBox()
        Me.lblModbus = New System.Windows.Forms.Label()
        Me.cboNGNStopBits = New System.Windows.Forms.ComboBox()
        Me.lblBaudrate = New System.Windows.Forms.Label()
        Me.cboNGNDataBits = New System.Windows.Forms.ComboBox()
        Me.lblParity = New System.Windows.Forms.Label()
        Me.cboNGNParity = New System.Windows.Forms.ComboBox()
        Me.lblDataBits = New System.Windows.Forms.Label()
        Me.cboNGNBaudrate = New System.Windows.Forms.ComboBox()
        Me.lblStopBits = New System.Windows.Forms.Label()
        Me.cboModbusProtocol = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtInputOtherEU = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cboEU = New System.Windows.Forms.ComboBox()
        Me.cboInputType = New System.Windows.Forms.ComboBox()
        Me.btnCancel1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInputOtherSource = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtRawMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue1 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue1 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue1 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cboInCalibration = New System.Windows.Forms.ComboBox()
        Me.txtRawValue = New System.Windows.Forms.TextBox()
        Me.btnRefreshAI1 = New System.Windows.Forms.Button()
        Me.txtMinValue = New System.Windows.Forms.TextBox()
        Me.btnSubmitAI1 = New System.Windows.Forms.Button()
        Me.txtManualValue = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtMaxValue = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cbxManual = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtMinVolt = New System.Windows.Forms.TextBox()
        Me.txtLiveValue = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnCancel2 = New System.Windows.Forms.Button()
        Me.txtEU2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDescription22 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtStatus2 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtRawMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue2 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue2 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboInCalibration2 = New System.Windows.Forms.ComboBox()
        Me.txtFaultHighLimit2 = New System.Windows.Forms.TextBox()
        Me.txtFaultLowLimit2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtHighAlarmLimit2 = New System.Windows.Forms.TextBox()
        Me.txtLowAlarmLimit2 = New System.Windows.Forms.TextBox()
        Me.txtRawValue2 = New System.Windows.Forms.TextBox()
        Me.txtDescription12 = New System.Windows.Forms.TextBox()
        Me.btnRefreshAI2 = New System.Windows.Forms.Button()
        Me.txtMinValue2 = New System.Windows.Forms.TextBox()
        Me.btnSubmitAI2 = New System.Windows.Forms.Button()
        Me.txtManualValue2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtMaxValue2 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbxManual2 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtCurrentValue2 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt2 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnCancel3 = New System.Windows.Forms.Button()
        Me.txtEU3 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtDescription23 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtStatus3 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtRawMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtRawMidValue3 = New System.Windows.Forms.TextBox()
        Me.txtRawMinValue3 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtEUMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtEUMidValue3 = New System.Windows.Forms.TextBox()
        Me.txtEUMinValue3 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboInCalibration3 = New System.Windows.Forms.ComboBox()
        Me.txtFaultHighLimit3 = New System.Windows.Forms.TextBox()
        Me.txtFaultLowLimit3 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtHighAlarmLimit3 = New System.Windows.Forms.TextBox()
        Me.txtLowAlarmLimit3 = New System.Windows.Forms.TextBox()
        Me.txtRawValue3 = New System.Windows.Forms.TextBox()
        Me.txtDescription13 = New System.Windows.Forms.TextBox()
        Me.btnRefreshAI3 = New System.Windows.Forms.Button()
        Me.txtMinValue3 = New System.Windows.Forms.TextBox()
        Me.btnSubmitAI3 = New System.Windows.Forms.Button()
        Me.txtManualValue3 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtMaxValue3 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt3 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cbxManual3 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtCurrentValue3 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt3 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue3 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnCancel4 = New System.Windows.Forms.Button()
        Me.txtEU4 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtDescription24 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtStatus4 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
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
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cboInCalibration4 = New System.Windows.Forms.ComboBox()
        Me.txtFaultHighLimit4 = New System.Windows.Forms.TextBox()
        Me.txtFaultLowLimit4 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtHighAlarmLimit4 = New System.Windows.Forms.TextBox()
        Me.txtLowAlarmLimit4 = New System.Windows.Forms.TextBox()
        Me.txtRawValue4 = New System.Windows.Forms.TextBox()
        Me.txtDescription14 = New System.Windows.Forms.TextBox()
        Me.btnRefreshAI4 = New System.Windows.Forms.Button()
        Me.txtMinValue4 = New System.Windows.Forms.TextBox()
        Me.btnSubmitAI4 = New System.Windows.Forms.Button()
        Me.txtManualValue4 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtMaxValue4 = New System.Windows.Forms.TextBox()
        Me.txtMaxVolt4 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.cbxManual4 = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtCurrentValue4 = New System.Windows.Forms.TextBox()
        Me.txtMinVolt4 = New System.Windows.Forms.TextBox()
        Me.txtLiveValue4 = New System.Windows.Forms.TextBox()
        Me.gbNGNSetup.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbNGNSetup
        '
        Me.gbNGNSetup.Controls.Add(Me.Label2)
        Me.gbNGNSetup.Controls.Add(Me.cboPortMode)
        Me.gbNGNSetup.Controls.Add(Me.lblModbus)
        Me.gbNGNSetup.Controls.Add(Me.cboNGNStopBits)
        Me.gbNGNSetup.Controls.Add(Me.lblBaudrate)
        Me.gbNGNSetup.Controls.Add(Me.cboNGNDataBits)
        Me.gbNGNSetup.Controls.Add(Me.lblParity)
        Me.gbNGNSetup.Controls.Add(Me.cboNGNParity)
        Me.gbNGNSetup.Controls.Add(Me.lblDataBits)
        Me.gbNGNSetup.Controls.Add(Me.cboNGNBaudrate)
        Me.gbNGNSetup.Controls.Add(Me.lblStopBits)
        Me.gbNGNSetup.Controls.Add(Me.cboModbusProtocol)
        Me.gbNGNSetup.Enabled = False
        Me.gbNGNSetup.Location = New System.Drawing.Point(326, 41)
        Me.gbNGNSetup.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.gbNGNSetup.Name = "gbNGNSetup"
        Me.gbNGNSetup.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.gbNGNSetup.Size = New System.Drawing.Size(204, 213)
        Me.gbNGNSetup.TabIndex = 16
        Me.gbNGNSetup.TabStop = False
        Me.gbNGNSetup.Text = "NGN Communication Setup"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 23)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Port Mode"
        '
        'cboPortMode
        '
        Me.cboPortMode.FormattingEnabled = True
        Me.cboPortMode.Items.AddRange(New Object() {"ASCII Terminal", "Master", "Slave"})
        Me.cboPortMode.Location = New System.Drawing.Point(112, 23)
        Me.cboPortMode.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboPortMode.Name = "cboPortMode"
        Me.cboPortMode.Size = New System.Drawing.Size(72, 21)
        Me.cboPortMode.TabIndex = 17
        Me.cboPortMode.Text = "Slave"
        '
        'lblModbus
        '
        Me.lblModbus.AutoSize = True
        Me.lblModbus.Location = New System.Drawing.Point(12, 151)
        Me.lblModbus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblModbus.Name = "lblModbus"
        Me.lblModbus.Size = New System.Drawing.Size(87, 13)
        Me.lblModbus.TabIndex = 3
        Me.lblModbus.Text = "Modbus Protocol"
        Me.lblModbus.Visible = False
        '
        'cboNGNStopBits
        '
        Me.cboNGNStopBits.FormattingEnabled = True
        Me.cboNGNStopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cboNGNStopBits.Location = New System.Drawing.Point(112, 126)
        Me.cboNGNStopBits.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboNGNStopBits.Name = "cboNGNStopBits"
        Me.cboNGNStopBits.Size = New System.Drawing.Size(72, 21)
        Me.cboNGNStopBits.TabIndex = 13
        Me.cboNGNStopBits.Text = "1"
        '
        'lblBaudrate
        '
        Me.lblBaudrate.AutoSize = True
        Me.lblBaudrate.Location = New System.Drawing.Point(12, 50)
        Me.lblBaudrate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBaudrate.Name = "lblBaudrate"
        Me.lblBaudrate.Size = New System.Drawing.Size(50, 13)
        Me.lblBaudrate.TabIndex = 4
        Me.lblBaudrate.Text = "Baudrate"
        '
        'cboNGNDataBits
        '
        Me.cboNGNDataBits.FormattingEnabled = True
        Me.cboNGNDataBits.Items.AddRange(New Object() {"7", "8"})
        Me.cboNGNDataBits.Location = New System.Drawing.Point(112, 99)
        Me.cboNGNDataBits.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboNGNDataBits.Name = "cboNGNDataBits"
        Me.cboNGNDataBits.Size = New System.Drawing.Size(72, 21)
        Me.cboNGNDataBits.TabIndex = 12
        Me.cboNGNDataBits.Text = "7"
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Location = New System.Drawing.Point(12, 75)
        Me.lblParity.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(33, 13)
        Me.lblParity.TabIndex = 5
        Me.lblParity.Text = "Parity"
        '
        'cboNGNParity
        '
        Me.cboNGNParity.FormattingEnabled = True
        Me.cboNGNParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cboNGNParity.Location = New System.Drawing.Point(112, 75)
        Me.cboNGNParity.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboNGNParity.Name = "cboNGNParity"
        Me.cboNGNParity.Size = New System.Drawing.Size(72, 21)
        Me.cboNGNParity.TabIndex = 11
        Me.cboNGNParity.Text = "None"
        '
        'lblDataBits
        '
        Me.lblDataBits.AutoSize = True
        Me.lblDataBits.Location = New System.Drawing.Point(12, 99)
        Me.lblDataBits.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.Size = New System.Drawing.Size(50, 13)
        Me.lblDataBits.TabIndex = 6
        Me.lblDataBits.Text = "Data Bits"
        '
        'cboNGNBaudrate
        '
        Me.cboNGNBaudrate.FormattingEnabled = True
        Me.cboNGNBaudrate.Items.AddRange(New Object() {"9600", "19200", "38400", "76800", "115200"})
        Me.cboNGNBaudrate.Location = New System.Drawing.Point(112, 50)
        Me.cboNGNBaudrate.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboNGNBaudrate.Name = "cboNGNBaudrate"
        Me.cboNGNBaudrate.Size = New System.Drawing.Size(72, 21)
        Me.cboNGNBaudrate.TabIndex = 10
        Me.cboNGNBaudrate.Text = "9600"
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Location = New System.Drawing.Point(12, 126)
        Me.lblStopBits.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.Size = New System.Drawing.Size(49, 13)
        Me.lblStopBits.TabIndex = 7
        Me.lblStopBits.Text = "Stop Bits"
        '
        'cboModbusProtocol
        '
        Me.cboModbusProtocol.FormattingEnabled = True
        Me.cboModbusProtocol.Items.AddRange(New Object() {"RTU", "ASCII"})
        Me.cboModbusProtocol.Location = New System.Drawing.Point(112, 151)
        Me.cboModbusProtocol.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboModbusProtocol.Name = "cboModbusProtocol"
        Me.cboModbusProtocol.Size = New System.Drawing.Size(72, 21)
        Me.cboModbusProtocol.TabIndex = 9
        Me.cboModbusProtocol.Text = "RTU"
        Me.cboModbusProtocol.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(9, 10)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(394, 344)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.txtInputOtherEU)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.cboEU)
        Me.TabPage1.Controls.Add(Me.cboInputType)
        Me.TabPage1.Controls.Add(Me.btnCancel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtInputOtherSource)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtStatus)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.cboInCalibration)
        Me.TabPage1.Controls.Add(Me.txtRawValue)
        Me.TabPage1.Controls.Add(Me.btnRefreshAI1)
        Me.TabPage1.Controls.Add(Me.txtMinValue)
        Me.TabPage1.Controls.Add(Me.btnSubmitAI1)
        Me.TabPage1.Controls.Add(Me.txtManualValue)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.txtMaxValue)
        Me.TabPage1.Controls.Add(Me.txtMaxVolt)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.cbxManual)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.txtMinVolt)
        Me.TabPage1.Controls.Add(Me.txtLiveValue)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Size = New System.Drawing.Size(386, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AI #1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtInputOtherEU
        '
        Me.txtInputOtherEU.Location = New System.Drawing.Point(113, 20)
        Me.txtInputOtherEU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtInputOtherEU.Name = "txtInputOtherEU"
        Me.txtInputOtherEU.Size = New System.Drawing.Size(76, 20)
        Me.txtInputOtherEU.TabIndex = 201
        Me.txtInputOtherEU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(5, 25)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(102, 22)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "Input  Other(EU)"
        '
        'cboEU
        '
        Me.cboEU.ItemHeight = 13
        Me.cboEU.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density", "Other"})
        Me.cboEU.Location = New System.Drawing.Point(112, 44)
        Me.cboEU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboEU.Name = "cboEU"
        Me.cboEU.Size = New System.Drawing.Size(80, 21)
        Me.cboEU.TabIndex = 199
        '
        'cboInputType
        '
        Me.cboInputType.ItemHeight = 13
        Me.cboInputType.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density", "Other"})
        Me.cboInputType.Location = New System.Drawing.Point(113, 2)
        Me.cboInputType.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboInputType.Name = "cboInputType"
        Me.cboInputType.Size = New System.Drawing.Size(80, 21)
        Me.cboInputType.TabIndex = 198
        Me.cboInputType.Text = "Not Used"
        '
        'btnCancel1
        '
        Me.btnCancel1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel1.Location = New System.Drawing.Point(8, 262)
        Me.btnCancel1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel1.Name = "btnCancel1"
        Me.btnCancel1.Size = New System.Drawing.Size(62, 25)
        Me.btnCancel1.TabIndex = 197
        Me.btnCancel1.Text = "&Cancel"
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(4, 48)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 22)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Engineer Unit(EU)"
        '
        'txtInputOtherSource
        '
        Me.txtInputOtherSource.Location = New System.Drawing.Point(319, 2)
        Me.txtInputOtherSource.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtInputOtherSource.Name = "txtInputOtherSource"
        Me.txtInputOtherSource.Size = New System.Drawing.Size(62, 20)
        Me.txtInputOtherSource.TabIndex = 194
        Me.txtInputOtherSource.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(197, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 22)
        Me.Label3.TabIndex = 193
        Me.Label3.Text = "Input Other(Source)"
        '
        'txtStatus
        '
        Me.txtStatus.Enabled = False
        Me.txtStatus.Location = New System.Drawing.Point(112, 140)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(80, 20)
        Me.txtStatus.TabIndex = 192
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtRawMaxValue1)
        Me.GroupBox1.Controls.Add(Me.txtRawMidValue1)
        Me.GroupBox1.Controls.Add(Me.txtRawMinValue1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtEUMaxValue1)
        Me.GroupBox1.Controls.Add(Me.txtEUMidValue1)
        Me.GroupBox1.Controls.Add(Me.txtEUMinValue1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(7, 167)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(374, 89)
        Me.GroupBox1.TabIndex = 191
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calibration Point"
        '
        'txtRawMaxValue1
        '
        Me.txtRawMaxValue1.Location = New System.Drawing.Point(304, 63)
        Me.txtRawMaxValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMaxValue1.Name = "txtRawMaxValue1"
        Me.txtRawMaxValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMaxValue1.TabIndex = 69
        Me.txtRawMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValue1
        '
        Me.txtRawMidValue1.Location = New System.Drawing.Point(304, 40)
        Me.txtRawMidValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMidValue1.Name = "txtRawMidValue1"
        Me.txtRawMidValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMidValue1.TabIndex = 68
        Me.txtRawMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValue1
        '
        Me.txtRawMinValue1.Location = New System.Drawing.Point(304, 17)
        Me.txtRawMinValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMinValue1.Name = "txtRawMinValue1"
        Me.txtRawMinValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMinValue1.TabIndex = 67
        Me.txtRawMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(188, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 22)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "#3 Raw Max Value"
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(188, 41)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 22)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "#2 Raw Mid Value"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(188, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 22)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue1
        '
        Me.txtEUMaxValue1.Location = New System.Drawing.Point(106, 65)
        Me.txtEUMaxValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMaxValue1.Name = "txtEUMaxValue1"
        Me.txtEUMaxValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMaxValue1.TabIndex = 63
        Me.txtEUMaxValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValue1
        '
        Me.txtEUMidValue1.Location = New System.Drawing.Point(106, 42)
        Me.txtEUMidValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMidValue1.Name = "txtEUMidValue1"
        Me.txtEUMidValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMidValue1.TabIndex = 62
        Me.txtEUMidValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValue1
        '
        Me.txtEUMinValue1.Location = New System.Drawing.Point(106, 20)
        Me.txtEUMinValue1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMinValue1.Name = "txtEUMinValue1"
        Me.txtEUMinValue1.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMinValue1.TabIndex = 61
        Me.txtEUMinValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(4, 66)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 22)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "#3 EU Max Value"
        '
        'Label48
        '
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(4, 44)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(98, 22)
        Me.Label48.TabIndex = 59
        Me.Label48.Text = "#2 EU Mid Value"
        '
        'Label49
        '
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(4, 22)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(98, 22)
        Me.Label49.TabIndex = 58
        Me.Label49.Text = "#1 EU Min Value"
        '
        'Label50
        '
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(197, 118)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(90, 23)
        Me.Label50.TabIndex = 190
        Me.Label50.Text = "In Calibration"
        '
        'cboInCalibration
        '
        Me.cboInCalibration.Enabled = False
        Me.cboInCalibration.ItemHeight = 13
        Me.cboInCalibration.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration.Location = New System.Drawing.Point(320, 118)
        Me.cboInCalibration.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboInCalibration.Name = "cboInCalibration"
        Me.cboInCalibration.Size = New System.Drawing.Size(62, 21)
        Me.cboInCalibration.TabIndex = 189
        Me.cboInCalibration.Text = "Normal"
        '
        'txtRawValue
        '
        Me.txtRawValue.Enabled = False
        Me.txtRawValue.Location = New System.Drawing.Point(319, 100)
        Me.txtRawValue.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawValue.Name = "txtRawValue"
        Me.txtRawValue.Size = New System.Drawing.Size(64, 20)
        Me.txtRawValue.TabIndex = 182
        Me.txtRawValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRefreshAI1
        '
        Me.btnRefreshAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI1.Location = New System.Drawing.Point(244, 263)
        Me.btnRefreshAI1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnRefreshAI1.Name = "btnRefreshAI1"
        Me.btnRefreshAI1.Size = New System.Drawing.Size(58, 21)
        Me.btnRefreshAI1.TabIndex = 180
        Me.btnRefreshAI1.Text = "&Refresh"
        '
        'txtMinValue
        '
        Me.txtMinValue.Location = New System.Drawing.Point(320, 25)
        Me.txtMinValue.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinValue.Name = "txtMinValue"
        Me.txtMinValue.Size = New System.Drawing.Size(62, 20)
        Me.txtMinValue.TabIndex = 162
        Me.txtMinValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSubmitAI1
        '
        Me.btnSubmitAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI1.Location = New System.Drawing.Point(322, 262)
        Me.btnSubmitAI1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSubmitAI1.Name = "btnSubmitAI1"
        Me.btnSubmitAI1.Size = New System.Drawing.Size(55, 23)
        Me.btnSubmitAI1.TabIndex = 166
        Me.btnSubmitAI1.Text = "&Submit"
        '
        'txtManualValue
        '
        Me.txtManualValue.Location = New System.Drawing.Point(318, 145)
        Me.txtManualValue.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtManualValue.Name = "txtManualValue"
        Me.txtManualValue.Size = New System.Drawing.Size(65, 20)
        Me.txtManualValue.TabIndex = 165
        Me.txtManualValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(4, 140)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(91, 22)
        Me.Label53.TabIndex = 179
        Me.Label53.Text = "Status"
        '
        'Label54
        '
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(197, 141)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(90, 22)
        Me.Label54.TabIndex = 178
        Me.Label54.Text = "Manual Value"
        '
        'Label55
        '
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(5, 118)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(90, 23)
        Me.Label55.TabIndex = 177
        Me.Label55.Text = "In Manual(EU)"
        '
        'Label56
        '
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(197, 50)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(116, 23)
        Me.Label56.TabIndex = 176
        Me.Label56.Text = "Max Value@Max mA"
        '
        'txtMaxValue
        '
        Me.txtMaxValue.Location = New System.Drawing.Point(320, 48)
        Me.txtMaxValue.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxValue.Name = "txtMaxValue"
        Me.txtMaxValue.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxValue.TabIndex = 163
        Me.txtMaxValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVolt
        '
        Me.txtMaxVolt.Location = New System.Drawing.Point(110, 93)
        Me.txtMaxVolt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxVolt.Name = "txtMaxVolt"
        Me.txtMaxVolt.Size = New System.Drawing.Size(80, 20)
        Me.txtMaxVolt.TabIndex = 161
        Me.txtMaxVolt.Text = "10"
        Me.txtMaxVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(198, 95)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(93, 23)
        Me.Label59.TabIndex = 173
        Me.Label59.Text = "Raw Value(mA)"
        '
        'Label60
        '
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(198, 72)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(90, 23)
        Me.Label60.TabIndex = 172
        Me.Label60.Text = "Live Value(EU)"
        '
        'Label61
        '
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(197, 25)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(116, 23)
        Me.Label61.TabIndex = 171
        Me.Label61.Text = "Min Value@Min mA"
        '
        'Label62
        '
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(4, 95)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(94, 23)
        Me.Label62.TabIndex = 170
        Me.Label62.Text = "Maximum mA"
        '
        'Label63
        '
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(5, 73)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 22)
        Me.Label63.TabIndex = 169
        Me.Label63.Text = "Minimum mA"
        '
        'cbxManual
        '
        Me.cbxManual.ItemHeight = 13
        Me.cbxManual.Items.AddRange(New Object() {"Normal", "Manual"})
        Me.cbxManual.Location = New System.Drawing.Point(111, 115)
        Me.cbxManual.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbxManual.Name = "cbxManual"
        Me.cbxManual.Size = New System.Drawing.Size(80, 21)
        Me.cbxManual.TabIndex = 158
        Me.cbxManual.Text = "Normal"
        '
        'Label65
        '
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(7, 3)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(90, 22)
        Me.Label65.TabIndex = 167
        Me.Label65.Text = "Input Type"
        '
        'txtMinVolt
        '
        Me.txtMinVolt.Location = New System.Drawing.Point(110, 70)
        Me.txtMinVolt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinVolt.Name = "txtMinVolt"
        Me.txtMinVolt.Size = New System.Drawing.Size(80, 20)
        Me.txtMinVolt.TabIndex = 160
        Me.txtMinVolt.Text = "0"
        Me.txtMinVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValue
        '
        Me.txtLiveValue.Enabled = False
        Me.txtLiveValue.Location = New System.Drawing.Point(319, 73)
        Me.txtLiveValue.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLiveValue.Name = "txtLiveValue"
        Me.txtLiveValue.Size = New System.Drawing.Size(65, 20)
        Me.txtLiveValue.TabIndex = 164
        Me.txtLiveValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.btnCancel2)
        Me.TabPage2.Controls.Add(Me.txtEU2)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.txtDescription22)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtStatus2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.cboInCalibration2)
        Me.TabPage2.Controls.Add(Me.txtFaultHighLimit2)
        Me.TabPage2.Controls.Add(Me.txtFaultLowLimit2)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.txtHighAlarmLimit2)
        Me.TabPage2.Controls.Add(Me.txtLowAlarmLimit2)
        Me.TabPage2.Controls.Add(Me.txtRawValue2)
        Me.TabPage2.Controls.Add(Me.txtDescription12)
        Me.TabPage2.Controls.Add(Me.btnRefreshAI2)
        Me.TabPage2.Controls.Add(Me.txtMinValue2)
        Me.TabPage2.Controls.Add(Me.btnSubmitAI2)
        Me.TabPage2.Controls.Add(Me.txtManualValue2)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txtMaxValue2)
        Me.TabPage2.Controls.Add(Me.txtMaxVolt2)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.cbxManual2)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtCurrentValue2)
        Me.TabPage2.Controls.Add(Me.txtMinVolt2)
        Me.TabPage2.Controls.Add(Me.txtLiveValue2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Size = New System.Drawing.Size(386, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "AI #2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnCancel2
        '
        Me.btnCancel2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel2.Location = New System.Drawing.Point(7, 292)
        Me.btnCancel2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(62, 24)
        Me.btnCancel2.TabIndex = 119
        Me.btnCancel2.Text = "&Cancel"
        '
        'txtEU2
        '
        Me.txtEU2.Location = New System.Drawing.Point(121, 27)
        Me.txtEU2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEU2.Name = "txtEU2"
        Me.txtEU2.Size = New System.Drawing.Size(62, 20)
        Me.txtEU2.TabIndex = 118
        Me.txtEU2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(4, 27)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 22)
        Me.Label30.TabIndex = 117
        Me.Label30.Text = "Engineer Unit(EU)"
        '
        'txtDescription22
        '
        Me.txtDescription22.Location = New System.Drawing.Point(308, 3)
        Me.txtDescription22.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription22.Name = "txtDescription22"
        Me.txtDescription22.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription22.TabIndex = 116
        Me.txtDescription22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(187, 4)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 22)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "Description 2"
        '
        'txtStatus2
        '
        Me.txtStatus2.Enabled = False
        Me.txtStatus2.Location = New System.Drawing.Point(309, 188)
        Me.txtStatus2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtStatus2.Name = "txtStatus2"
        Me.txtStatus2.Size = New System.Drawing.Size(62, 20)
        Me.txtStatus2.TabIndex = 114
        Me.txtStatus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtRawMaxValue2)
        Me.GroupBox2.Controls.Add(Me.txtRawMidValue2)
        Me.GroupBox2.Controls.Add(Me.txtRawMinValue2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtEUMaxValue2)
        Me.GroupBox2.Controls.Add(Me.txtEUMidValue2)
        Me.GroupBox2.Controls.Add(Me.txtEUMinValue2)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 208)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(374, 81)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calibration Point"
        '
        'txtRawMaxValue2
        '
        Me.txtRawMaxValue2.Location = New System.Drawing.Point(304, 55)
        Me.txtRawMaxValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMaxValue2.Name = "txtRawMaxValue2"
        Me.txtRawMaxValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMaxValue2.TabIndex = 69
        Me.txtRawMaxValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValue2
        '
        Me.txtRawMidValue2.Location = New System.Drawing.Point(304, 32)
        Me.txtRawMidValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMidValue2.Name = "txtRawMidValue2"
        Me.txtRawMidValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMidValue2.TabIndex = 68
        Me.txtRawMidValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValue2
        '
        Me.txtRawMinValue2.Location = New System.Drawing.Point(304, 10)
        Me.txtRawMinValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMinValue2.Name = "txtRawMinValue2"
        Me.txtRawMinValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMinValue2.TabIndex = 67
        Me.txtRawMinValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(183, 56)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 22)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "#3 Raw Max Value"
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(183, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 22)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "#2 Raw Mid Value"
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(183, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue2
        '
        Me.txtEUMaxValue2.Location = New System.Drawing.Point(101, 58)
        Me.txtEUMaxValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMaxValue2.Name = "txtEUMaxValue2"
        Me.txtEUMaxValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMaxValue2.TabIndex = 63
        Me.txtEUMaxValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValue2
        '
        Me.txtEUMidValue2.Location = New System.Drawing.Point(101, 35)
        Me.txtEUMidValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMidValue2.Name = "txtEUMidValue2"
        Me.txtEUMidValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMidValue2.TabIndex = 62
        Me.txtEUMidValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValue2
        '
        Me.txtEUMinValue2.Location = New System.Drawing.Point(101, 12)
        Me.txtEUMinValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMinValue2.Name = "txtEUMinValue2"
        Me.txtEUMinValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMinValue2.TabIndex = 61
        Me.txtEUMinValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(4, 58)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 22)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "#3 EU Max Value"
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(4, 37)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 22)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "#2 EU Mid Value"
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(4, 15)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 22)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "#1 EU Min Value"
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(187, 164)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 23)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "In Calibration"
        '
        'cboInCalibration2
        '
        Me.cboInCalibration2.Enabled = False
        Me.cboInCalibration2.ItemHeight = 13
        Me.cboInCalibration2.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration2.Location = New System.Drawing.Point(309, 164)
        Me.cboInCalibration2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboInCalibration2.Name = "cboInCalibration2"
        Me.cboInCalibration2.Size = New System.Drawing.Size(62, 21)
        Me.cboInCalibration2.TabIndex = 111
        Me.cboInCalibration2.Text = "Normal"
        '
        'txtFaultHighLimit2
        '
        Me.txtFaultHighLimit2.Location = New System.Drawing.Point(309, 139)
        Me.txtFaultHighLimit2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultHighLimit2.Name = "txtFaultHighLimit2"
        Me.txtFaultHighLimit2.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultHighLimit2.TabIndex = 110
        Me.txtFaultHighLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFaultLowLimit2
        '
        Me.txtFaultLowLimit2.Location = New System.Drawing.Point(309, 116)
        Me.txtFaultLowLimit2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultLowLimit2.Name = "txtFaultLowLimit2"
        Me.txtFaultLowLimit2.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultLowLimit2.TabIndex = 109
        Me.txtFaultLowLimit2.Text = "0"
        Me.txtFaultLowLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(188, 141)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 22)
        Me.Label15.TabIndex = 108
        Me.Label15.Text = "Fault Low Limit(Volt)"
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(187, 119)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 22)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Fault Low Limit(Volt)"
        '
        'txtHighAlarmLimit2
        '
        Me.txtHighAlarmLimit2.Location = New System.Drawing.Point(309, 94)
        Me.txtHighAlarmLimit2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHighAlarmLimit2.Name = "txtHighAlarmLimit2"
        Me.txtHighAlarmLimit2.Size = New System.Drawing.Size(62, 20)
        Me.txtHighAlarmLimit2.TabIndex = 106
        Me.txtHighAlarmLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLowAlarmLimit2
        '
        Me.txtLowAlarmLimit2.Location = New System.Drawing.Point(309, 72)
        Me.txtLowAlarmLimit2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLowAlarmLimit2.Name = "txtLowAlarmLimit2"
        Me.txtLowAlarmLimit2.Size = New System.Drawing.Size(62, 20)
        Me.txtLowAlarmLimit2.TabIndex = 105
        Me.txtLowAlarmLimit2.Text = "0"
        Me.txtLowAlarmLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawValue2
        '
        Me.txtRawValue2.Enabled = False
        Me.txtRawValue2.Location = New System.Drawing.Point(120, 140)
        Me.txtRawValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawValue2.Name = "txtRawValue2"
        Me.txtRawValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtRawValue2.TabIndex = 104
        Me.txtRawValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescription12
        '
        Me.txtDescription12.Location = New System.Drawing.Point(121, 5)
        Me.txtDescription12.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription12.Name = "txtDescription12"
        Me.txtDescription12.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription12.TabIndex = 103
        Me.txtDescription12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRefreshAI2
        '
        Me.btnRefreshAI2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI2.Location = New System.Drawing.Point(241, 296)
        Me.btnRefreshAI2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnRefreshAI2.Name = "btnRefreshAI2"
        Me.btnRefreshAI2.Size = New System.Drawing.Size(58, 21)
        Me.btnRefreshAI2.TabIndex = 102
        Me.btnRefreshAI2.Text = "&Refresh"
        '
        'txtMinValue2
        '
        Me.txtMinValue2.Location = New System.Drawing.Point(309, 26)
        Me.txtMinValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinValue2.Name = "txtMinValue2"
        Me.txtMinValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtMinValue2.TabIndex = 84
        Me.txtMinValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSubmitAI2
        '
        Me.btnSubmitAI2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI2.Location = New System.Drawing.Point(320, 294)
        Me.btnSubmitAI2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSubmitAI2.Name = "btnSubmitAI2"
        Me.btnSubmitAI2.Size = New System.Drawing.Size(55, 23)
        Me.btnSubmitAI2.TabIndex = 88
        Me.btnSubmitAI2.Text = "&Submit"
        '
        'txtManualValue2
        '
        Me.txtManualValue2.Location = New System.Drawing.Point(119, 187)
        Me.txtManualValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtManualValue2.Name = "txtManualValue2"
        Me.txtManualValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtManualValue2.TabIndex = 87
        Me.txtManualValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(188, 187)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 22)
        Me.Label17.TabIndex = 101
        Me.Label17.Text = "Status"
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(4, 180)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 22)
        Me.Label18.TabIndex = 100
        Me.Label18.Text = "Manual Value"
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(4, 158)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 23)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "In Manual(EU)"
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(187, 51)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 23)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "Max Value@Max Volt"
        '
        'txtMaxValue2
        '
        Me.txtMaxValue2.Location = New System.Drawing.Point(309, 49)
        Me.txtMaxValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxValue2.Name = "txtMaxValue2"
        Me.txtMaxValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxValue2.TabIndex = 85
        Me.txtMaxValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVolt2
        '
        Me.txtMaxVolt2.Location = New System.Drawing.Point(120, 94)
        Me.txtMaxVolt2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxVolt2.Name = "txtMaxVolt2"
        Me.txtMaxVolt2.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxVolt2.TabIndex = 83
        Me.txtMaxVolt2.Text = "10"
        Me.txtMaxVolt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(188, 97)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(115, 22)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "High Alarm Limit(Volt)"
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(187, 74)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 22)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "Low Alarm Limit(Volt)"
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(5, 135)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 23)
        Me.Label23.TabIndex = 95
        Me.Label23.Text = "Raw Value(Volt)"
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(5, 112)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 23)
        Me.Label24.TabIndex = 94
        Me.Label24.Text = "Live Value(EU)"
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(187, 26)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 23)
        Me.Label25.TabIndex = 93
        Me.Label25.Text = "Min Value@Min Volt"
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(4, 93)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 23)
        Me.Label26.TabIndex = 92
        Me.Label26.Text = "Maximum Volt"
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(5, 72)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 22)
        Me.Label27.TabIndex = 91
        Me.Label27.Text = "Minimum Volt"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(4, 49)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(112, 22)
        Me.Label28.TabIndex = 90
        Me.Label28.Text = "Present Value(EU)"
        '
        'cbxManual2
        '
        Me.cbxManual2.ItemHeight = 13
        Me.cbxManual2.Items.AddRange(New Object() {"Normal", "Manual"})
        Me.cbxManual2.Location = New System.Drawing.Point(121, 162)
        Me.cbxManual2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbxManual2.Name = "cbxManual2"
        Me.cbxManual2.Size = New System.Drawing.Size(62, 21)
        Me.cbxManual2.TabIndex = 80
        Me.cbxManual2.Text = "Normal"
        '
        'Label31
        '
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(4, 5)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 22)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = "Description 1"
        '
        'txtCurrentValue2
        '
        Me.txtCurrentValue2.Enabled = False
        Me.txtCurrentValue2.Location = New System.Drawing.Point(121, 49)
        Me.txtCurrentValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtCurrentValue2.Name = "txtCurrentValue2"
        Me.txtCurrentValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtCurrentValue2.TabIndex = 81
        Me.txtCurrentValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinVolt2
        '
        Me.txtMinVolt2.Location = New System.Drawing.Point(120, 72)
        Me.txtMinVolt2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinVolt2.Name = "txtMinVolt2"
        Me.txtMinVolt2.Size = New System.Drawing.Size(62, 20)
        Me.txtMinVolt2.TabIndex = 82
        Me.txtMinVolt2.Text = "0"
        Me.txtMinVolt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValue2
        '
        Me.txtLiveValue2.Enabled = False
        Me.txtLiveValue2.Location = New System.Drawing.Point(120, 117)
        Me.txtLiveValue2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLiveValue2.Name = "txtLiveValue2"
        Me.txtLiveValue2.Size = New System.Drawing.Size(62, 20)
        Me.txtLiveValue2.TabIndex = 86
        Me.txtLiveValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.btnCancel3)
        Me.TabPage3.Controls.Add(Me.txtEU3)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.txtDescription23)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.txtStatus3)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.cboInCalibration3)
        Me.TabPage3.Controls.Add(Me.txtFaultHighLimit3)
        Me.TabPage3.Controls.Add(Me.txtFaultLowLimit3)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.txtHighAlarmLimit3)
        Me.TabPage3.Controls.Add(Me.txtLowAlarmLimit3)
        Me.TabPage3.Controls.Add(Me.txtRawValue3)
        Me.TabPage3.Controls.Add(Me.txtDescription13)
        Me.TabPage3.Controls.Add(Me.btnRefreshAI3)
        Me.TabPage3.Controls.Add(Me.txtMinValue3)
        Me.TabPage3.Controls.Add(Me.btnSubmitAI3)
        Me.TabPage3.Controls.Add(Me.txtManualValue3)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txtMaxValue3)
        Me.TabPage3.Controls.Add(Me.txtMaxVolt3)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.cbxManual3)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.txtCurrentValue3)
        Me.TabPage3.Controls.Add(Me.txtMinVolt3)
        Me.TabPage3.Controls.Add(Me.txtLiveValue3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage3.Size = New System.Drawing.Size(386, 318)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "AI #3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnCancel3
        '
        Me.btnCancel3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel3.Location = New System.Drawing.Point(8, 289)
        Me.btnCancel3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel3.Name = "btnCancel3"
        Me.btnCancel3.Size = New System.Drawing.Size(62, 28)
        Me.btnCancel3.TabIndex = 197
        Me.btnCancel3.Text = "&Cancel"
        '
        'txtEU3
        '
        Me.txtEU3.Location = New System.Drawing.Point(123, 25)
        Me.txtEU3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEU3.Name = "txtEU3"
        Me.txtEU3.Size = New System.Drawing.Size(62, 20)
        Me.txtEU3.TabIndex = 196
        Me.txtEU3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(7, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 22)
        Me.Label32.TabIndex = 195
        Me.Label32.Text = "Engineer Unit(EU)"
        '
        'txtDescription23
        '
        Me.txtDescription23.Location = New System.Drawing.Point(310, 2)
        Me.txtDescription23.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription23.Name = "txtDescription23"
        Me.txtDescription23.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription23.TabIndex = 194
        Me.txtDescription23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(189, 2)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(90, 22)
        Me.Label33.TabIndex = 193
        Me.Label33.Text = "Description 2"
        '
        'txtStatus3
        '
        Me.txtStatus3.Enabled = False
        Me.txtStatus3.Location = New System.Drawing.Point(311, 187)
        Me.txtStatus3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtStatus3.Name = "txtStatus3"
        Me.txtStatus3.Size = New System.Drawing.Size(62, 20)
        Me.txtStatus3.TabIndex = 192
        Me.txtStatus3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtRawMaxValue3)
        Me.GroupBox3.Controls.Add(Me.txtRawMidValue3)
        Me.GroupBox3.Controls.Add(Me.txtRawMinValue3)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.txtEUMaxValue3)
        Me.GroupBox3.Controls.Add(Me.txtEUMidValue3)
        Me.GroupBox3.Controls.Add(Me.txtEUMinValue3)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 206)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(374, 81)
        Me.GroupBox3.TabIndex = 191
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Calibration Point"
        '
        'txtRawMaxValue3
        '
        Me.txtRawMaxValue3.Location = New System.Drawing.Point(304, 55)
        Me.txtRawMaxValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMaxValue3.Name = "txtRawMaxValue3"
        Me.txtRawMaxValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMaxValue3.TabIndex = 69
        Me.txtRawMaxValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValue3
        '
        Me.txtRawMidValue3.Location = New System.Drawing.Point(304, 32)
        Me.txtRawMidValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMidValue3.Name = "txtRawMidValue3"
        Me.txtRawMidValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMidValue3.TabIndex = 68
        Me.txtRawMidValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValue3
        '
        Me.txtRawMinValue3.Location = New System.Drawing.Point(304, 10)
        Me.txtRawMinValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMinValue3.Name = "txtRawMinValue3"
        Me.txtRawMinValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMinValue3.TabIndex = 67
        Me.txtRawMinValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(183, 56)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 22)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "#3 Raw Max Value"
        '
        'Label35
        '
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(183, 34)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(115, 22)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "#2 Raw Mid Value"
        '
        'Label36
        '
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(183, 12)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(115, 22)
        Me.Label36.TabIndex = 64
        Me.Label36.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue3
        '
        Me.txtEUMaxValue3.Location = New System.Drawing.Point(101, 58)
        Me.txtEUMaxValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMaxValue3.Name = "txtEUMaxValue3"
        Me.txtEUMaxValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMaxValue3.TabIndex = 63
        Me.txtEUMaxValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValue3
        '
        Me.txtEUMidValue3.Location = New System.Drawing.Point(101, 35)
        Me.txtEUMidValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMidValue3.Name = "txtEUMidValue3"
        Me.txtEUMidValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMidValue3.TabIndex = 62
        Me.txtEUMidValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValue3
        '
        Me.txtEUMinValue3.Location = New System.Drawing.Point(101, 12)
        Me.txtEUMinValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMinValue3.Name = "txtEUMinValue3"
        Me.txtEUMinValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMinValue3.TabIndex = 61
        Me.txtEUMinValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(4, 58)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 22)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "#3 EU Max Value"
        '
        'Label38
        '
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(4, 37)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(115, 22)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "#2 EU Mid Value"
        '
        'Label39
        '
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(4, 15)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(115, 22)
        Me.Label39.TabIndex = 58
        Me.Label39.Text = "#1 EU Min Value"
        '
        'Label40
        '
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(189, 162)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 23)
        Me.Label40.TabIndex = 190
        Me.Label40.Text = "In Calibration"
        '
        'cboInCalibration3
        '
        Me.cboInCalibration3.Enabled = False
        Me.cboInCalibration3.ItemHeight = 13
        Me.cboInCalibration3.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration3.Location = New System.Drawing.Point(311, 162)
        Me.cboInCalibration3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboInCalibration3.Name = "cboInCalibration3"
        Me.cboInCalibration3.Size = New System.Drawing.Size(62, 21)
        Me.cboInCalibration3.TabIndex = 189
        Me.cboInCalibration3.Text = "Normal"
        '
        'txtFaultHighLimit3
        '
        Me.txtFaultHighLimit3.Location = New System.Drawing.Point(311, 137)
        Me.txtFaultHighLimit3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultHighLimit3.Name = "txtFaultHighLimit3"
        Me.txtFaultHighLimit3.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultHighLimit3.TabIndex = 188
        Me.txtFaultHighLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFaultLowLimit3
        '
        Me.txtFaultLowLimit3.Location = New System.Drawing.Point(311, 115)
        Me.txtFaultLowLimit3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultLowLimit3.Name = "txtFaultLowLimit3"
        Me.txtFaultLowLimit3.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultLowLimit3.TabIndex = 187
        Me.txtFaultLowLimit3.Text = "0"
        Me.txtFaultLowLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(190, 140)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(115, 22)
        Me.Label41.TabIndex = 186
        Me.Label41.Text = "Fault Low Limit(Volt)"
        '
        'Label42
        '
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(189, 117)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(115, 22)
        Me.Label42.TabIndex = 185
        Me.Label42.Text = "Fault Low Limit(Volt)"
        '
        'txtHighAlarmLimit3
        '
        Me.txtHighAlarmLimit3.Location = New System.Drawing.Point(311, 93)
        Me.txtHighAlarmLimit3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHighAlarmLimit3.Name = "txtHighAlarmLimit3"
        Me.txtHighAlarmLimit3.Size = New System.Drawing.Size(62, 20)
        Me.txtHighAlarmLimit3.TabIndex = 184
        Me.txtHighAlarmLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLowAlarmLimit3
        '
        Me.txtLowAlarmLimit3.Location = New System.Drawing.Point(311, 70)
        Me.txtLowAlarmLimit3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLowAlarmLimit3.Name = "txtLowAlarmLimit3"
        Me.txtLowAlarmLimit3.Size = New System.Drawing.Size(62, 20)
        Me.txtLowAlarmLimit3.TabIndex = 183
        Me.txtLowAlarmLimit3.Text = "0"
        Me.txtLowAlarmLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawValue3
        '
        Me.txtRawValue3.Enabled = False
        Me.txtRawValue3.Location = New System.Drawing.Point(122, 138)
        Me.txtRawValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawValue3.Name = "txtRawValue3"
        Me.txtRawValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtRawValue3.TabIndex = 182
        Me.txtRawValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescription13
        '
        Me.txtDescription13.Location = New System.Drawing.Point(123, 3)
        Me.txtDescription13.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription13.Name = "txtDescription13"
        Me.txtDescription13.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription13.TabIndex = 181
        Me.txtDescription13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRefreshAI3
        '
        Me.btnRefreshAI3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI3.Location = New System.Drawing.Point(243, 294)
        Me.btnRefreshAI3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnRefreshAI3.Name = "btnRefreshAI3"
        Me.btnRefreshAI3.Size = New System.Drawing.Size(58, 21)
        Me.btnRefreshAI3.TabIndex = 180
        Me.btnRefreshAI3.Text = "&Refresh"
        '
        'txtMinValue3
        '
        Me.txtMinValue3.Location = New System.Drawing.Point(311, 24)
        Me.txtMinValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinValue3.Name = "txtMinValue3"
        Me.txtMinValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtMinValue3.TabIndex = 162
        Me.txtMinValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSubmitAI3
        '
        Me.btnSubmitAI3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI3.Location = New System.Drawing.Point(322, 292)
        Me.btnSubmitAI3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSubmitAI3.Name = "btnSubmitAI3"
        Me.btnSubmitAI3.Size = New System.Drawing.Size(55, 23)
        Me.btnSubmitAI3.TabIndex = 166
        Me.btnSubmitAI3.Text = "&Submit"
        '
        'txtManualValue3
        '
        Me.txtManualValue3.Location = New System.Drawing.Point(122, 185)
        Me.txtManualValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtManualValue3.Name = "txtManualValue3"
        Me.txtManualValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtManualValue3.TabIndex = 165
        Me.txtManualValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(190, 185)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(115, 22)
        Me.Label43.TabIndex = 179
        Me.Label43.Text = "Status"
        '
        'Label44
        '
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(6, 179)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(90, 22)
        Me.Label44.TabIndex = 178
        Me.Label44.Text = "Manual Value"
        '
        'Label45
        '
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(7, 156)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 23)
        Me.Label45.TabIndex = 177
        Me.Label45.Text = "In Manual(EU)"
        '
        'Label46
        '
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(189, 50)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(116, 23)
        Me.Label46.TabIndex = 176
        Me.Label46.Text = "Max Value@Max Volt"
        '
        'txtMaxValue3
        '
        Me.txtMaxValue3.Location = New System.Drawing.Point(311, 47)
        Me.txtMaxValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxValue3.Name = "txtMaxValue3"
        Me.txtMaxValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxValue3.TabIndex = 163
        Me.txtMaxValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVolt3
        '
        Me.txtMaxVolt3.Location = New System.Drawing.Point(122, 93)
        Me.txtMaxVolt3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxVolt3.Name = "txtMaxVolt3"
        Me.txtMaxVolt3.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxVolt3.TabIndex = 161
        Me.txtMaxVolt3.Text = "10"
        Me.txtMaxVolt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(190, 95)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(115, 22)
        Me.Label47.TabIndex = 175
        Me.Label47.Text = "High Alarm Limit(Volt)"
        '
        'Label52
        '
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(189, 72)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(115, 22)
        Me.Label52.TabIndex = 174
        Me.Label52.Text = "Low Alarm Limit(Volt)"
        '
        'Label66
        '
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(8, 133)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(93, 23)
        Me.Label66.TabIndex = 173
        Me.Label66.Text = "Raw Value(Volt)"
        '
        'Label67
        '
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(8, 110)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(90, 23)
        Me.Label67.TabIndex = 172
        Me.Label67.Text = "Live Value(EU)"
        '
        'Label68
        '
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(189, 24)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(116, 23)
        Me.Label68.TabIndex = 171
        Me.Label68.Text = "Min Value@Min Volt"
        '
        'Label69
        '
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(6, 92)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(94, 23)
        Me.Label69.TabIndex = 170
        Me.Label69.Text = "Maximum Volt"
        '
        'Label70
        '
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(8, 70)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(90, 22)
        Me.Label70.TabIndex = 169
        Me.Label70.Text = "Minimum Volt"
        '
        'Label71
        '
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(7, 47)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(103, 22)
        Me.Label71.TabIndex = 168
        Me.Label71.Text = "Present Value(EU)"
        '
        'cbxManual3
        '
        Me.cbxManual3.ItemHeight = 13
        Me.cbxManual3.Items.AddRange(New Object() {"Normal", "Manual"})
        Me.cbxManual3.Location = New System.Drawing.Point(123, 161)
        Me.cbxManual3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbxManual3.Name = "cbxManual3"
        Me.cbxManual3.Size = New System.Drawing.Size(62, 21)
        Me.cbxManual3.TabIndex = 158
        Me.cbxManual3.Text = "Normal"
        '
        'Label72
        '
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(7, 3)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(90, 22)
        Me.Label72.TabIndex = 167
        Me.Label72.Text = "Description 1"
        '
        'txtCurrentValue3
        '
        Me.txtCurrentValue3.Enabled = False
        Me.txtCurrentValue3.Location = New System.Drawing.Point(123, 47)
        Me.txtCurrentValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtCurrentValue3.Name = "txtCurrentValue3"
        Me.txtCurrentValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtCurrentValue3.TabIndex = 159
        Me.txtCurrentValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinVolt3
        '
        Me.txtMinVolt3.Location = New System.Drawing.Point(122, 70)
        Me.txtMinVolt3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinVolt3.Name = "txtMinVolt3"
        Me.txtMinVolt3.Size = New System.Drawing.Size(62, 20)
        Me.txtMinVolt3.TabIndex = 160
        Me.txtMinVolt3.Text = "0"
        Me.txtMinVolt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValue3
        '
        Me.txtLiveValue3.Enabled = False
        Me.txtLiveValue3.Location = New System.Drawing.Point(122, 115)
        Me.txtLiveValue3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLiveValue3.Name = "txtLiveValue3"
        Me.txtLiveValue3.Size = New System.Drawing.Size(62, 20)
        Me.txtLiveValue3.TabIndex = 164
        Me.txtLiveValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.btnCancel4)
        Me.TabPage4.Controls.Add(Me.txtEU4)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.txtDescription24)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.txtStatus4)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.Label81)
        Me.TabPage4.Controls.Add(Me.cboInCalibration4)
        Me.TabPage4.Controls.Add(Me.txtFaultHighLimit4)
        Me.TabPage4.Controls.Add(Me.txtFaultLowLimit4)
        Me.TabPage4.Controls.Add(Me.Label82)
        Me.TabPage4.Controls.Add(Me.Label83)
        Me.TabPage4.Controls.Add(Me.txtHighAlarmLimit4)
        Me.TabPage4.Controls.Add(Me.txtLowAlarmLimit4)
        Me.TabPage4.Controls.Add(Me.txtRawValue4)
        Me.TabPage4.Controls.Add(Me.txtDescription14)
        Me.TabPage4.Controls.Add(Me.btnRefreshAI4)
        Me.TabPage4.Controls.Add(Me.txtMinValue4)
        Me.TabPage4.Controls.Add(Me.btnSubmitAI4)
        Me.TabPage4.Controls.Add(Me.txtManualValue4)
        Me.TabPage4.Controls.Add(Me.Label84)
        Me.TabPage4.Controls.Add(Me.Label85)
        Me.TabPage4.Controls.Add(Me.Label86)
        Me.TabPage4.Controls.Add(Me.Label87)
        Me.TabPage4.Controls.Add(Me.txtMaxValue4)
        Me.TabPage4.Controls.Add(Me.txtMaxVolt4)
        Me.TabPage4.Controls.Add(Me.Label88)
        Me.TabPage4.Controls.Add(Me.Label89)
        Me.TabPage4.Controls.Add(Me.Label90)
        Me.TabPage4.Controls.Add(Me.Label91)
        Me.TabPage4.Controls.Add(Me.Label92)
        Me.TabPage4.Controls.Add(Me.Label93)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.cbxManual4)
        Me.TabPage4.Controls.Add(Me.Label96)
        Me.TabPage4.Controls.Add(Me.txtCurrentValue4)
        Me.TabPage4.Controls.Add(Me.txtMinVolt4)
        Me.TabPage4.Controls.Add(Me.txtLiveValue4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage4.Size = New System.Drawing.Size(386, 318)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "AI #4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnCancel4
        '
        Me.btnCancel4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel4.Location = New System.Drawing.Point(7, 291)
        Me.btnCancel4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel4.Name = "btnCancel4"
        Me.btnCancel4.Size = New System.Drawing.Size(62, 24)
        Me.btnCancel4.TabIndex = 197
        Me.btnCancel4.Text = "&Cancel"
        '
        'txtEU4
        '
        Me.txtEU4.Location = New System.Drawing.Point(123, 25)
        Me.txtEU4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEU4.Name = "txtEU4"
        Me.txtEU4.Size = New System.Drawing.Size(62, 20)
        Me.txtEU4.TabIndex = 196
        Me.txtEU4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(7, 25)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(103, 22)
        Me.Label73.TabIndex = 195
        Me.Label73.Text = "Engineer Unit(EU)"
        '
        'txtDescription24
        '
        Me.txtDescription24.Location = New System.Drawing.Point(310, 2)
        Me.txtDescription24.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription24.Name = "txtDescription24"
        Me.txtDescription24.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription24.TabIndex = 194
        Me.txtDescription24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(189, 2)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(90, 22)
        Me.Label74.TabIndex = 193
        Me.Label74.Text = "Description 2"
        '
        'txtStatus4
        '
        Me.txtStatus4.Enabled = False
        Me.txtStatus4.Location = New System.Drawing.Point(311, 187)
        Me.txtStatus4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtStatus4.Name = "txtStatus4"
        Me.txtStatus4.Size = New System.Drawing.Size(62, 20)
        Me.txtStatus4.TabIndex = 192
        Me.txtStatus4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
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
        Me.GroupBox4.Location = New System.Drawing.Point(7, 206)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(374, 81)
        Me.GroupBox4.TabIndex = 191
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calibration Point"
        '
        'txtRawMaxValue4
        '
        Me.txtRawMaxValue4.Location = New System.Drawing.Point(304, 55)
        Me.txtRawMaxValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMaxValue4.Name = "txtRawMaxValue4"
        Me.txtRawMaxValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMaxValue4.TabIndex = 69
        Me.txtRawMaxValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMidValue4
        '
        Me.txtRawMidValue4.Location = New System.Drawing.Point(304, 32)
        Me.txtRawMidValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMidValue4.Name = "txtRawMidValue4"
        Me.txtRawMidValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMidValue4.TabIndex = 68
        Me.txtRawMidValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawMinValue4
        '
        Me.txtRawMinValue4.Location = New System.Drawing.Point(304, 10)
        Me.txtRawMinValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawMinValue4.Name = "txtRawMinValue4"
        Me.txtRawMinValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtRawMinValue4.TabIndex = 67
        Me.txtRawMinValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(183, 56)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(115, 22)
        Me.Label75.TabIndex = 66
        Me.Label75.Text = "#3 Raw Max Value"
        '
        'Label76
        '
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(183, 34)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(115, 22)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "#2 Raw Mid Value"
        '
        'Label77
        '
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(183, 12)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(115, 22)
        Me.Label77.TabIndex = 64
        Me.Label77.Text = "#1 Raw Min Value"
        '
        'txtEUMaxValue4
        '
        Me.txtEUMaxValue4.Location = New System.Drawing.Point(101, 58)
        Me.txtEUMaxValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMaxValue4.Name = "txtEUMaxValue4"
        Me.txtEUMaxValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMaxValue4.TabIndex = 63
        Me.txtEUMaxValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMidValue4
        '
        Me.txtEUMidValue4.Location = New System.Drawing.Point(101, 35)
        Me.txtEUMidValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMidValue4.Name = "txtEUMidValue4"
        Me.txtEUMidValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMidValue4.TabIndex = 62
        Me.txtEUMidValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUMinValue4
        '
        Me.txtEUMinValue4.Location = New System.Drawing.Point(101, 12)
        Me.txtEUMinValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUMinValue4.Name = "txtEUMinValue4"
        Me.txtEUMinValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtEUMinValue4.TabIndex = 61
        Me.txtEUMinValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(4, 58)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(115, 22)
        Me.Label78.TabIndex = 60
        Me.Label78.Text = "#3 EU Max Value"
        '
        'Label79
        '
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(4, 37)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(115, 22)
        Me.Label79.TabIndex = 59
        Me.Label79.Text = "#2 EU Mid Value"
        '
        'Label80
        '
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(4, 15)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(115, 22)
        Me.Label80.TabIndex = 58
        Me.Label80.Text = "#1 EU Min Value"
        '
        'Label81
        '
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(189, 162)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(90, 23)
        Me.Label81.TabIndex = 190
        Me.Label81.Text = "In Calibration"
        '
        'cboInCalibration4
        '
        Me.cboInCalibration4.Enabled = False
        Me.cboInCalibration4.ItemHeight = 13
        Me.cboInCalibration4.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cboInCalibration4.Location = New System.Drawing.Point(311, 162)
        Me.cboInCalibration4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboInCalibration4.Name = "cboInCalibration4"
        Me.cboInCalibration4.Size = New System.Drawing.Size(62, 21)
        Me.cboInCalibration4.TabIndex = 189
        Me.cboInCalibration4.Text = "Normal"
        '
        'txtFaultHighLimit4
        '
        Me.txtFaultHighLimit4.Location = New System.Drawing.Point(311, 137)
        Me.txtFaultHighLimit4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultHighLimit4.Name = "txtFaultHighLimit4"
        Me.txtFaultHighLimit4.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultHighLimit4.TabIndex = 188
        Me.txtFaultHighLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFaultLowLimit4
        '
        Me.txtFaultLowLimit4.Location = New System.Drawing.Point(311, 115)
        Me.txtFaultLowLimit4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFaultLowLimit4.Name = "txtFaultLowLimit4"
        Me.txtFaultLowLimit4.Size = New System.Drawing.Size(62, 20)
        Me.txtFaultLowLimit4.TabIndex = 187
        Me.txtFaultLowLimit4.Text = "0"
        Me.txtFaultLowLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(190, 140)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(115, 22)
        Me.Label82.TabIndex = 186
        Me.Label82.Text = "Fault Low Limit(Volt)"
        '
        'Label83
        '
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(189, 117)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(115, 22)
        Me.Label83.TabIndex = 185
        Me.Label83.Text = "Fault Low Limit(Volt)"
        '
        'txtHighAlarmLimit4
        '
        Me.txtHighAlarmLimit4.Location = New System.Drawing.Point(311, 93)
        Me.txtHighAlarmLimit4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHighAlarmLimit4.Name = "txtHighAlarmLimit4"
        Me.txtHighAlarmLimit4.Size = New System.Drawing.Size(62, 20)
        Me.txtHighAlarmLimit4.TabIndex = 184
        Me.txtHighAlarmLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLowAlarmLimit4
        '
        Me.txtLowAlarmLimit4.Location = New System.Drawing.Point(311, 70)
        Me.txtLowAlarmLimit4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLowAlarmLimit4.Name = "txtLowAlarmLimit4"
        Me.txtLowAlarmLimit4.Size = New System.Drawing.Size(62, 20)
        Me.txtLowAlarmLimit4.TabIndex = 183
        Me.txtLowAlarmLimit4.Text = "0"
        Me.txtLowAlarmLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRawValue4
        '
        Me.txtRawValue4.Enabled = False
        Me.txtRawValue4.Location = New System.Drawing.Point(122, 138)
        Me.txtRawValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRawValue4.Name = "txtRawValue4"
        Me.txtRawValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtRawValue4.TabIndex = 182
        Me.txtRawValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescription14
        '
        Me.txtDescription14.Location = New System.Drawing.Point(123, 3)
        Me.txtDescription14.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription14.Name = "txtDescription14"
        Me.txtDescription14.Size = New System.Drawing.Size(62, 20)
        Me.txtDescription14.TabIndex = 181
        Me.txtDescription14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRefreshAI4
        '
        Me.btnRefreshAI4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI4.Location = New System.Drawing.Point(243, 294)
        Me.btnRefreshAI4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnRefreshAI4.Name = "btnRefreshAI4"
        Me.btnRefreshAI4.Size = New System.Drawing.Size(58, 21)
        Me.btnRefreshAI4.TabIndex = 180
        Me.btnRefreshAI4.Text = "&Refresh"
        '
        'txtMinValue4
        '
        Me.txtMinValue4.Location = New System.Drawing.Point(311, 24)
        Me.txtMinValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinValue4.Name = "txtMinValue4"
        Me.txtMinValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtMinValue4.TabIndex = 162
        Me.txtMinValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSubmitAI4
        '
        Me.btnSubmitAI4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSubmitAI4.Location = New System.Drawing.Point(322, 292)
        Me.btnSubmitAI4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSubmitAI4.Name = "btnSubmitAI4"
        Me.btnSubmitAI4.Size = New System.Drawing.Size(55, 23)
        Me.btnSubmitAI4.TabIndex = 166
        Me.btnSubmitAI4.Text = "&Submit"
        '
        'txtManualValue4
        '
        Me.txtManualValue4.Location = New System.Drawing.Point(122, 185)
        Me.txtManualValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtManualValue4.Name = "txtManualValue4"
        Me.txtManualValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtManualValue4.TabIndex = 165
        Me.txtManualValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(190, 185)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(115, 22)
        Me.Label84.TabIndex = 179
        Me.Label84.Text = "Status"
        '
        'Label85
        '
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(6, 179)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(90, 22)
        Me.Label85.TabIndex = 178
        Me.Label85.Text = "Manual Value"
        '
        'Label86
        '
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(7, 156)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(90, 23)
        Me.Label86.TabIndex = 177
        Me.Label86.Text = "In Manual(EU)"
        '
        'Label87
        '
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(189, 50)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(116, 23)
        Me.Label87.TabIndex = 176
        Me.Label87.Text = "Max Value@Max Volt"
        '
        'txtMaxValue4
        '
        Me.txtMaxValue4.Location = New System.Drawing.Point(311, 47)
        Me.txtMaxValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxValue4.Name = "txtMaxValue4"
        Me.txtMaxValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxValue4.TabIndex = 163
        Me.txtMaxValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVolt4
        '
        Me.txtMaxVolt4.Location = New System.Drawing.Point(122, 93)
        Me.txtMaxVolt4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMaxVolt4.Name = "txtMaxVolt4"
        Me.txtMaxVolt4.Size = New System.Drawing.Size(62, 20)
        Me.txtMaxVolt4.TabIndex = 161
        Me.txtMaxVolt4.Text = "10"
        Me.txtMaxVolt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(190, 95)
        Me.Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(115, 22)
        Me.Label88.TabIndex = 175
        Me.Label88.Text = "High Alarm Limit(Volt)"
        '
        'Label89
        '
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(189, 72)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(115, 22)
        Me.Label89.TabIndex = 174
        Me.Label89.Text = "Low Alarm Limit(Volt)"
        '
        'Label90
        '
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(8, 133)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(93, 23)
        Me.Label90.TabIndex = 173
        Me.Label90.Text = "Raw Value(Volt)"
        '
        'Label91
        '
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(8, 110)
        Me.Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(90, 23)
        Me.Label91.TabIndex = 172
        Me.Label91.Text = "Live Value(EU)"
        '
        'Label92
        '
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(189, 24)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(116, 23)
        Me.Label92.TabIndex = 171
        Me.Label92.Text = "Min Value@Min Volt"
        '
        'Label93
        '
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(6, 92)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(94, 23)
        Me.Label93.TabIndex = 170
        Me.Label93.Text = "Maximum Volt"
        '
        'Label94
        '
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(8, 70)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(90, 22)
        Me.Label94.TabIndex = 169
        Me.Label94.Text = "Minimum Volt"
        '
        'Label95
        '
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(7, 47)
        Me.Label95.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(112, 22)
        Me.Label95.TabIndex = 168
        Me.Label95.Text = "Present Value(EU)"
        '
        'cbxManual4
        '
        Me.cbxManual4.ItemHeight = 13
        Me.cbxManual4.Items.AddRange(New Object() {"Normal", "Manual"})
        Me.cbxManual4.Location = New System.Drawing.Point(123, 161)
        Me.cbxManual4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cbxManual4.Name = "cbxManual4"
        Me.cbxManual4.Size = New System.Drawing.Size(62, 21)
        Me.cbxManual4.TabIndex = 158
        Me.cbxManual4.Text = "Normal"
        '
        'Label96
        '
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(7, 3)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(90, 22)
        Me.Label96.TabIndex = 167
        Me.Label96.Text = "Description 1"
        '
        'txtCurrentValue4
        '
        Me.txtCurrentValue4.Enabled = False
        Me.txtCurrentValue4.Location = New System.Drawing.Point(123, 47)
        Me.txtCurrentValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtCurrentValue4.Name = "txtCurrentValue4"
        Me.txtCurrentValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtCurrentValue4.TabIndex = 159
        Me.txtCurrentValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinVolt4
        '
        Me.txtMinVolt4.Location = New System.Drawing.Point(122, 70)
        Me.txtMinVolt4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMinVolt4.Name = "txtMinVolt4"
        Me.txtMinVolt4.Size = New System.Drawing.Size(62, 20)
        Me.txtMinVolt4.TabIndex = 160
        Me.txtMinVolt4.Text = "0"
        Me.txtMinVolt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLiveValue4
        '
        Me.txtLiveValue4.Enabled = False
        Me.txtLiveValue4.Location = New System.Drawing.Point(122, 115)
        Me.txtLiveValue4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLiveValue4.Name = "txtLiveValue4"
        Me.txtLiveValue4.Size = New System.Drawing.Size(62, 20)
        Me.txtLiveValue4.TabIndex = 164
        Me.txtLiveValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 353)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.gbNGNSetup)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.gbNGNSetup.ResumeLayout(False)
        Me.gbNGNSetup.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
