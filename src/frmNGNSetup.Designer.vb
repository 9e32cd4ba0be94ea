<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNGNSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblUnitID = New System.Windows.Forms.Label()
        Me.lblModbus = New System.Windows.Forms.Label()
        Me.lblBaudrate = New System.Windows.Forms.Label()
        Me.lblParity = New System.Windows.Forms.Label()
        Me.lblStopBits = New System.Windows.Forms.Label()
        Me.lblDataBits = New System.Windows.Forms.Label()
        Me.txtCommID1 = New System.Windows.Forms.TextBox()
        Me.cbxCommBaudrate1 = New System.Windows.Forms.ComboBox()
        Me.cbxCommParity1 = New System.Windows.Forms.ComboBox()
        Me.cbxCommDataBits1 = New System.Windows.Forms.ComboBox()
        Me.cbxCommStopBits1 = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCom1 = New System.Windows.Forms.TabPage()
        Me.txtErrorCount1 = New System.Windows.Forms.RichTextBox()
        Me.txtTxCount1 = New System.Windows.Forms.RichTextBox()
        Me.txtRxCount1 = New System.Windows.Forms.RichTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbxCommFloatFormat1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbxPortEnabled1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxCommPortMode1 = New System.Windows.Forms.ComboBox()
        Me.cbXCommProtocol1 = New System.Windows.Forms.ComboBox()
        Me.tpCom2 = New System.Windows.Forms.TabPage()
        Me.txtErrorCount2 = New System.Windows.Forms.RichTextBox()
        Me.txtTxCount2 = New System.Windows.Forms.RichTextBox()
        Me.txtRxCount2 = New System.Windows.Forms.RichTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCommID2 = New System.Windows.Forms.TextBox()
        Me.cbxCommFloatFormat2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbxPortEnabled2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbxCommPortMode2 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbXCommProtocol2 = New System.Windows.Forms.ComboBox()
        Me.cbxCommStopBits2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbxCommBaudrate2 = New System.Windows.Forms.ComboBox()
        Me.cbxCommDataBits2 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbxCommParity2 = New System.Windows.Forms.ComboBox()
        Me.tpEthernet = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.mtxtMACAddressNew = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtpasswordMAC = New System.Windows.Forms.TextBox()
        Me.btnMAC = New System.Windows.Forms.Button()
        Me.txtIPPort = New System.Windows.Forms.TextBox()
        Me.txtEnIPPort = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbxCommFloatFormat3 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbXCommProtocol3 = New System.Windows.Forms.ComboBox()
        Me.cbxPortEnabled3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.mtxtMACAddress = New System.Windows.Forms.MaskedTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.mtxtIPGateway = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.mtxtEthernetSubnet = New System.Windows.Forms.MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.mtxtIPAddress = New System.Windows.Forms.MaskedTextBox()
        Me.btnSubmit1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.MySerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.btnRefreshAI1 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tpCom1.SuspendLayout()
        Me.tpCom2.SuspendLayout()
        Me.tpEthernet.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblUnitID
        '
        Me.lblUnitID.AutoSize = True
        Me.lblUnitID.Location = New System.Drawing.Point(6, 41)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(59, 20)
        Me.lblUnitID.TabIndex = 2
        Me.lblUnitID.Text = "Unit ID"
        '
        'lblModbus
        '
        Me.lblModbus.AutoSize = True
        Me.lblModbus.Location = New System.Drawing.Point(6, 269)
        Me.lblModbus.Name = "lblModbus"
        Me.lblModbus.Size = New System.Drawing.Size(128, 20)
        Me.lblModbus.TabIndex = 3
        Me.lblModbus.Text = "Modbus Protocol"
        '
        'lblBaudrate
        '
        Me.lblBaudrate.AutoSize = True
        Me.lblBaudrate.Location = New System.Drawing.Point(6, 79)
        Me.lblBaudrate.Name = "lblBaudrate"
        Me.lblBaudrate.Size = New System.Drawing.Size(75, 20)
        Me.lblBaudrate.TabIndex = 4
        Me.lblBaudrate.Text = "Baudrate"
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Location = New System.Drawing.Point(6, 117)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(48, 20)
        Me.lblParity.TabIndex = 5
        Me.lblParity.Text = "Parity"
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Location = New System.Drawing.Point(6, 193)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.Size = New System.Drawing.Size(74, 20)
        Me.lblStopBits.TabIndex = 7
        Me.lblStopBits.Text = "Stop Bits"
        '
        'lblDataBits
        '
        Me.lblDataBits.AutoSize = True
        Me.lblDataBits.Location = New System.Drawing.Point(6, 155)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.Size = New System.Drawing.Size(75, 20)
        Me.lblDataBits.TabIndex = 6
        Me.lblDataBits.Text = "Data Bits"
        '
        'txtCommID1
        '
        Me.txtCommID1.Location = New System.Drawing.Point(184, 41)
        Me.txtCommID1.Name = "txtCommID1"
        Me.txtCommID1.Size = New System.Drawing.Size(193, 26)
        Me.txtCommID1.TabIndex = 1
        Me.txtCommID1.Text = "1"
        '
        'cbxCommBaudrate1
        '
        Me.cbxCommBaudrate1.FormattingEnabled = True
        Me.cbxCommBaudrate1.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.cbxCommBaudrate1.Location = New System.Drawing.Point(184, 77)
        Me.cbxCommBaudrate1.Name = "cbxCommBaudrate1"
        Me.cbxCommBaudrate1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommBaudrate1.TabIndex = 2
        Me.cbxCommBaudrate1.Text = "9600"
        '
        'cbxCommParity1
        '
        Me.cbxCommParity1.FormattingEnabled = True
        Me.cbxCommParity1.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cbxCommParity1.Location = New System.Drawing.Point(184, 115)
        Me.cbxCommParity1.Name = "cbxCommParity1"
        Me.cbxCommParity1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommParity1.TabIndex = 3
        Me.cbxCommParity1.Text = "None"
        '
        'cbxCommDataBits1
        '
        Me.cbxCommDataBits1.FormattingEnabled = True
        Me.cbxCommDataBits1.Items.AddRange(New Object() {"8", "7"})
        Me.cbxCommDataBits1.Location = New System.Drawing.Point(184, 153)
        Me.cbxCommDataBits1.Name = "cbxCommDataBits1"
        Me.cbxCommDataBits1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommDataBits1.TabIndex = 4
        Me.cbxCommDataBits1.Text = "7"
        '
        'cbxCommStopBits1
        '
        Me.cbxCommStopBits1.FormattingEnabled = True
        Me.cbxCommStopBits1.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cbxCommStopBits1.Location = New System.Drawing.Point(184, 191)
        Me.cbxCommStopBits1.Name = "cbxCommStopBits1"
        Me.cbxCommStopBits1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommStopBits1.TabIndex = 5
        Me.cbxCommStopBits1.Text = "1"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tpCom1)
        Me.TabControl1.Controls.Add(Me.tpCom2)
        Me.TabControl1.Controls.Add(Me.tpEthernet)
        Me.TabControl1.Location = New System.Drawing.Point(4, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(449, 512)
        Me.TabControl1.TabIndex = 14
        '
        'tpCom1
        '
        Me.tpCom1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpCom1.Controls.Add(Me.txtErrorCount1)
        Me.tpCom1.Controls.Add(Me.txtTxCount1)
        Me.tpCom1.Controls.Add(Me.txtRxCount1)
        Me.tpCom1.Controls.Add(Me.Label18)
        Me.tpCom1.Controls.Add(Me.Label12)
        Me.tpCom1.Controls.Add(Me.Label11)
        Me.tpCom1.Controls.Add(Me.lblUnitID)
        Me.tpCom1.Controls.Add(Me.txtCommID1)
        Me.tpCom1.Controls.Add(Me.cbxCommFloatFormat1)
        Me.tpCom1.Controls.Add(Me.Label10)
        Me.tpCom1.Controls.Add(Me.cbxPortEnabled1)
        Me.tpCom1.Controls.Add(Me.Label9)
        Me.tpCom1.Controls.Add(Me.Label2)
        Me.tpCom1.Controls.Add(Me.cbxCommPortMode1)
        Me.tpCom1.Controls.Add(Me.lblModbus)
        Me.tpCom1.Controls.Add(Me.cbXCommProtocol1)
        Me.tpCom1.Controls.Add(Me.cbxCommStopBits1)
        Me.tpCom1.Controls.Add(Me.lblStopBits)
        Me.tpCom1.Controls.Add(Me.lblBaudrate)
        Me.tpCom1.Controls.Add(Me.cbxCommBaudrate1)
        Me.tpCom1.Controls.Add(Me.cbxCommDataBits1)
        Me.tpCom1.Controls.Add(Me.lblDataBits)
        Me.tpCom1.Controls.Add(Me.lblParity)
        Me.tpCom1.Controls.Add(Me.cbxCommParity1)
        Me.tpCom1.Location = New System.Drawing.Point(4, 32)
        Me.tpCom1.Name = "tpCom1"
        Me.tpCom1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCom1.Size = New System.Drawing.Size(441, 476)
        Me.tpCom1.TabIndex = 0
        Me.tpCom1.Text = "Com A"
        Me.tpCom1.UseVisualStyleBackColor = True
        '
        'txtErrorCount1
        '
        Me.txtErrorCount1.Enabled = False
        Me.txtErrorCount1.ForeColor = System.Drawing.Color.Red
        Me.txtErrorCount1.Location = New System.Drawing.Point(183, 421)
        Me.txtErrorCount1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtErrorCount1.Name = "txtErrorCount1"
        Me.txtErrorCount1.Size = New System.Drawing.Size(193, 29)
        Me.txtErrorCount1.TabIndex = 11
        Me.txtErrorCount1.Text = ""
        '
        'txtTxCount1
        '
        Me.txtTxCount1.Enabled = False
        Me.txtTxCount1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTxCount1.Location = New System.Drawing.Point(183, 382)
        Me.txtTxCount1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTxCount1.Name = "txtTxCount1"
        Me.txtTxCount1.Size = New System.Drawing.Size(193, 29)
        Me.txtTxCount1.TabIndex = 10
        Me.txtTxCount1.Text = ""
        '
        'txtRxCount1
        '
        Me.txtRxCount1.Enabled = False
        Me.txtRxCount1.ForeColor = System.Drawing.Color.Green
        Me.txtRxCount1.Location = New System.Drawing.Point(183, 343)
        Me.txtRxCount1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRxCount1.Name = "txtRxCount1"
        Me.txtRxCount1.Size = New System.Drawing.Size(193, 29)
        Me.txtRxCount1.TabIndex = 9
        Me.txtRxCount1.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 421)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 20)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Error Count"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 383)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Tx Count"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 345)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 20)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Rx Count"
        '
        'cbxCommFloatFormat1
        '
        Me.cbxCommFloatFormat1.FormattingEnabled = True
        Me.cbxCommFloatFormat1.Items.AddRange(New Object() {"Normal", "Reverse"})
        Me.cbxCommFloatFormat1.Location = New System.Drawing.Point(184, 305)
        Me.cbxCommFloatFormat1.Name = "cbxCommFloatFormat1"
        Me.cbxCommFloatFormat1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommFloatFormat1.TabIndex = 8
        Me.cbxCommFloatFormat1.Text = "Normal"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 307)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Floating Format"
        '
        'cbxPortEnabled1
        '
        Me.cbxPortEnabled1.FormattingEnabled = True
        Me.cbxPortEnabled1.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbxPortEnabled1.Location = New System.Drawing.Point(184, 3)
        Me.cbxPortEnabled1.Name = "cbxPortEnabled1"
        Me.cbxPortEnabled1.Size = New System.Drawing.Size(193, 28)
        Me.cbxPortEnabled1.TabIndex = 0
        Me.cbxPortEnabled1.Text = "Disabled"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Port Mode"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Port Mode"
        '
        'cbxCommPortMode1
        '
        Me.cbxCommPortMode1.FormattingEnabled = True
        Me.cbxCommPortMode1.Items.AddRange(New Object() {"RS232", "RS232 With RTS/CTS", "UART Logic Level"})
        Me.cbxCommPortMode1.Location = New System.Drawing.Point(184, 229)
        Me.cbxCommPortMode1.Name = "cbxCommPortMode1"
        Me.cbxCommPortMode1.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommPortMode1.TabIndex = 6
        Me.cbxCommPortMode1.Text = "RS232"
        '
        'cbXCommProtocol1
        '
        Me.cbXCommProtocol1.FormattingEnabled = True
        Me.cbXCommProtocol1.Items.AddRange(New Object() {"ASCII", "RTU"})
        Me.cbXCommProtocol1.Location = New System.Drawing.Point(184, 267)
        Me.cbXCommProtocol1.Name = "cbXCommProtocol1"
        Me.cbXCommProtocol1.Size = New System.Drawing.Size(193, 28)
        Me.cbXCommProtocol1.TabIndex = 7
        Me.cbXCommProtocol1.Text = "RTU"
        '
        'tpCom2
        '
        Me.tpCom2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpCom2.Controls.Add(Me.txtErrorCount2)
        Me.tpCom2.Controls.Add(Me.txtTxCount2)
        Me.tpCom2.Controls.Add(Me.txtRxCount2)
        Me.tpCom2.Controls.Add(Me.Label19)
        Me.tpCom2.Controls.Add(Me.Label3)
        Me.tpCom2.Controls.Add(Me.Label4)
        Me.tpCom2.Controls.Add(Me.Label5)
        Me.tpCom2.Controls.Add(Me.txtCommID2)
        Me.tpCom2.Controls.Add(Me.cbxCommFloatFormat2)
        Me.tpCom2.Controls.Add(Me.Label6)
        Me.tpCom2.Controls.Add(Me.cbxPortEnabled2)
        Me.tpCom2.Controls.Add(Me.Label7)
        Me.tpCom2.Controls.Add(Me.Label8)
        Me.tpCom2.Controls.Add(Me.cbxCommPortMode2)
        Me.tpCom2.Controls.Add(Me.Label13)
        Me.tpCom2.Controls.Add(Me.cbXCommProtocol2)
        Me.tpCom2.Controls.Add(Me.cbxCommStopBits2)
        Me.tpCom2.Controls.Add(Me.Label14)
        Me.tpCom2.Controls.Add(Me.Label15)
        Me.tpCom2.Controls.Add(Me.cbxCommBaudrate2)
        Me.tpCom2.Controls.Add(Me.cbxCommDataBits2)
        Me.tpCom2.Controls.Add(Me.Label16)
        Me.tpCom2.Controls.Add(Me.Label17)
        Me.tpCom2.Controls.Add(Me.cbxCommParity2)
        Me.tpCom2.Location = New System.Drawing.Point(4, 32)
        Me.tpCom2.Name = "tpCom2"
        Me.tpCom2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCom2.Size = New System.Drawing.Size(441, 476)
        Me.tpCom2.TabIndex = 1
        Me.tpCom2.Text = "Com B"
        Me.tpCom2.UseVisualStyleBackColor = True
        '
        'txtErrorCount2
        '
        Me.txtErrorCount2.Enabled = False
        Me.txtErrorCount2.ForeColor = System.Drawing.Color.Red
        Me.txtErrorCount2.Location = New System.Drawing.Point(183, 421)
        Me.txtErrorCount2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtErrorCount2.Name = "txtErrorCount2"
        Me.txtErrorCount2.Size = New System.Drawing.Size(193, 29)
        Me.txtErrorCount2.TabIndex = 11
        Me.txtErrorCount2.Text = ""
        '
        'txtTxCount2
        '
        Me.txtTxCount2.Enabled = False
        Me.txtTxCount2.ForeColor = System.Drawing.Color.Navy
        Me.txtTxCount2.Location = New System.Drawing.Point(183, 382)
        Me.txtTxCount2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTxCount2.Name = "txtTxCount2"
        Me.txtTxCount2.Size = New System.Drawing.Size(193, 29)
        Me.txtTxCount2.TabIndex = 10
        Me.txtTxCount2.Text = ""
        '
        'txtRxCount2
        '
        Me.txtRxCount2.Enabled = False
        Me.txtRxCount2.ForeColor = System.Drawing.Color.Green
        Me.txtRxCount2.Location = New System.Drawing.Point(183, 343)
        Me.txtRxCount2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRxCount2.Name = "txtRxCount2"
        Me.txtRxCount2.Size = New System.Drawing.Size(193, 29)
        Me.txtRxCount2.TabIndex = 9
        Me.txtRxCount2.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 421)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(91, 20)
        Me.Label19.TabIndex = 295
        Me.Label19.Text = "Error Count"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 383)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "Tx Count"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 345)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 291
        Me.Label4.Text = "Rx Count"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 20)
        Me.Label5.TabIndex = 273
        Me.Label5.Text = "Unit ID"
        '
        'txtCommID2
        '
        Me.txtCommID2.Location = New System.Drawing.Point(184, 41)
        Me.txtCommID2.Name = "txtCommID2"
        Me.txtCommID2.Size = New System.Drawing.Size(193, 26)
        Me.txtCommID2.TabIndex = 1
        Me.txtCommID2.Text = "1"
        '
        'cbxCommFloatFormat2
        '
        Me.cbxCommFloatFormat2.FormattingEnabled = True
        Me.cbxCommFloatFormat2.Items.AddRange(New Object() {"Normal", "Reverse"})
        Me.cbxCommFloatFormat2.Location = New System.Drawing.Point(184, 305)
        Me.cbxCommFloatFormat2.Name = "cbxCommFloatFormat2"
        Me.cbxCommFloatFormat2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommFloatFormat2.TabIndex = 8
        Me.cbxCommFloatFormat2.Text = "Normal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 307)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 20)
        Me.Label6.TabIndex = 289
        Me.Label6.Text = "Floating Format"
        '
        'cbxPortEnabled2
        '
        Me.cbxPortEnabled2.FormattingEnabled = True
        Me.cbxPortEnabled2.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbxPortEnabled2.Location = New System.Drawing.Point(184, 3)
        Me.cbxPortEnabled2.Name = "cbxPortEnabled2"
        Me.cbxPortEnabled2.Size = New System.Drawing.Size(193, 28)
        Me.cbxPortEnabled2.TabIndex = 0
        Me.cbxPortEnabled2.Text = "Disabled"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 20)
        Me.Label7.TabIndex = 287
        Me.Label7.Text = "Port Mode"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 20)
        Me.Label8.TabIndex = 285
        Me.Label8.Text = "Port Mode"
        '
        'cbxCommPortMode2
        '
        Me.cbxCommPortMode2.FormattingEnabled = True
        Me.cbxCommPortMode2.Items.AddRange(New Object() {"RS232", "RS232 With RTS/CTS", "2-Wire RS485", "4-Wire RS485"})
        Me.cbxCommPortMode2.Location = New System.Drawing.Point(184, 229)
        Me.cbxCommPortMode2.Name = "cbxCommPortMode2"
        Me.cbxCommPortMode2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommPortMode2.TabIndex = 6
        Me.cbxCommPortMode2.Text = "RS232"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 269)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 20)
        Me.Label13.TabIndex = 274
        Me.Label13.Text = "Modbus Protocol"
        '
        'cbXCommProtocol2
        '
        Me.cbXCommProtocol2.FormattingEnabled = True
        Me.cbXCommProtocol2.Items.AddRange(New Object() {"ASCII", "RTU"})
        Me.cbXCommProtocol2.Location = New System.Drawing.Point(184, 267)
        Me.cbXCommProtocol2.Name = "cbXCommProtocol2"
        Me.cbXCommProtocol2.Size = New System.Drawing.Size(193, 28)
        Me.cbXCommProtocol2.TabIndex = 7
        Me.cbXCommProtocol2.Text = "RTU"
        '
        'cbxCommStopBits2
        '
        Me.cbxCommStopBits2.FormattingEnabled = True
        Me.cbxCommStopBits2.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cbxCommStopBits2.Location = New System.Drawing.Point(184, 191)
        Me.cbxCommStopBits2.Name = "cbxCommStopBits2"
        Me.cbxCommStopBits2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommStopBits2.TabIndex = 5
        Me.cbxCommStopBits2.Text = "1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 193)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 20)
        Me.Label14.TabIndex = 278
        Me.Label14.Text = "Stop Bits"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 20)
        Me.Label15.TabIndex = 275
        Me.Label15.Text = "Baudrate"
        '
        'cbxCommBaudrate2
        '
        Me.cbxCommBaudrate2.FormattingEnabled = True
        Me.cbxCommBaudrate2.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.cbxCommBaudrate2.Location = New System.Drawing.Point(184, 77)
        Me.cbxCommBaudrate2.Name = "cbxCommBaudrate2"
        Me.cbxCommBaudrate2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommBaudrate2.TabIndex = 2
        Me.cbxCommBaudrate2.Text = "9600"
        '
        'cbxCommDataBits2
        '
        Me.cbxCommDataBits2.FormattingEnabled = True
        Me.cbxCommDataBits2.Items.AddRange(New Object() {"8", "7"})
        Me.cbxCommDataBits2.Location = New System.Drawing.Point(184, 153)
        Me.cbxCommDataBits2.Name = "cbxCommDataBits2"
        Me.cbxCommDataBits2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommDataBits2.TabIndex = 4
        Me.cbxCommDataBits2.Text = "7"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 20)
        Me.Label16.TabIndex = 277
        Me.Label16.Text = "Data Bits"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 20)
        Me.Label17.TabIndex = 276
        Me.Label17.Text = "Parity"
        '
        'cbxCommParity2
        '
        Me.cbxCommParity2.FormattingEnabled = True
        Me.cbxCommParity2.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cbxCommParity2.Location = New System.Drawing.Point(184, 115)
        Me.cbxCommParity2.Name = "cbxCommParity2"
        Me.cbxCommParity2.Size = New System.Drawing.Size(193, 28)
        Me.cbxCommParity2.TabIndex = 3
        Me.cbxCommParity2.Text = "None"
        '
        'tpEthernet
        '
        Me.tpEthernet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tpEthernet.Controls.Add(Me.GroupBox1)
        Me.tpEthernet.Controls.Add(Me.txtIPPort)
        Me.tpEthernet.Controls.Add(Me.txtEnIPPort)
        Me.tpEthernet.Controls.Add(Me.Label27)
        Me.tpEthernet.Controls.Add(Me.Label26)
        Me.tpEthernet.Controls.Add(Me.cbxCommFloatFormat3)
        Me.tpEthernet.Controls.Add(Me.Label20)
        Me.tpEthernet.Controls.Add(Me.Label25)
        Me.tpEthernet.Controls.Add(Me.cbXCommProtocol3)
        Me.tpEthernet.Controls.Add(Me.cbxPortEnabled3)
        Me.tpEthernet.Controls.Add(Me.Label1)
        Me.tpEthernet.Controls.Add(Me.Label24)
        Me.tpEthernet.Controls.Add(Me.mtxtMACAddress)
        Me.tpEthernet.Controls.Add(Me.Label23)
        Me.tpEthernet.Controls.Add(Me.mtxtIPGateway)
        Me.tpEthernet.Controls.Add(Me.Label22)
        Me.tpEthernet.Controls.Add(Me.mtxtEthernetSubnet)
        Me.tpEthernet.Controls.Add(Me.Label21)
        Me.tpEthernet.Controls.Add(Me.mtxtIPAddress)
        Me.tpEthernet.Location = New System.Drawing.Point(4, 32)
        Me.tpEthernet.Name = "tpEthernet"
        Me.tpEthernet.Size = New System.Drawing.Size(441, 476)
        Me.tpEthernet.TabIndex = 4
        Me.tpEthernet.Text = "Ethernet"
        Me.tpEthernet.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.mtxtMACAddressNew)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtpasswordMAC)
        Me.GroupBox1.Controls.Add(Me.btnMAC)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(4, 337)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(426, 104)
        Me.GroupBox1.TabIndex = 278
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modify MAC Address"
        '
        'mtxtMACAddressNew
        '
        Me.mtxtMACAddressNew.Enabled = False
        Me.mtxtMACAddressNew.Location = New System.Drawing.Point(175, 60)
        Me.mtxtMACAddressNew.MaxLength = 13
        Me.mtxtMACAddressNew.Name = "mtxtMACAddressNew"
        Me.mtxtMACAddressNew.Size = New System.Drawing.Size(141, 26)
        Me.mtxtMACAddressNew.TabIndex = 282
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 63)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(107, 20)
        Me.Label29.TabIndex = 281
        Me.Label29.Text = "MAC Address"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(6, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(162, 35)
        Me.Label28.TabIndex = 279
        Me.Label28.Text = "MAC Password"
        '
        'txtpasswordMAC
        '
        Me.txtpasswordMAC.Location = New System.Drawing.Point(175, 25)
        Me.txtpasswordMAC.Name = "txtpasswordMAC"
        Me.txtpasswordMAC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpasswordMAC.Size = New System.Drawing.Size(141, 26)
        Me.txtpasswordMAC.TabIndex = 278
        '
        'btnMAC
        '
        Me.btnMAC.Enabled = False
        Me.btnMAC.Location = New System.Drawing.Point(326, 57)
        Me.btnMAC.Name = "btnMAC"
        Me.btnMAC.Size = New System.Drawing.Size(87, 32)
        Me.btnMAC.TabIndex = 277
        Me.btnMAC.Text = "S&ubmit"
        Me.btnMAC.UseVisualStyleBackColor = True
        '
        'txtIPPort
        '
        Me.txtIPPort.Location = New System.Drawing.Point(220, 221)
        Me.txtIPPort.Name = "txtIPPort"
        Me.txtIPPort.Size = New System.Drawing.Size(156, 26)
        Me.txtIPPort.TabIndex = 6
        '
        'txtEnIPPort
        '
        Me.txtEnIPPort.Location = New System.Drawing.Point(220, 185)
        Me.txtEnIPPort.Name = "txtEnIPPort"
        Me.txtEnIPPort.Size = New System.Drawing.Size(156, 26)
        Me.txtEnIPPort.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 183)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 20)
        Me.Label27.TabIndex = 276
        Me.Label27.Text = "Encapsulated Port"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 219)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 20)
        Me.Label26.TabIndex = 274
        Me.Label26.Text = "IP Port Number"
        '
        'cbxCommFloatFormat3
        '
        Me.cbxCommFloatFormat3.FormattingEnabled = True
        Me.cbxCommFloatFormat3.Items.AddRange(New Object() {"Normal", "Reverse"})
        Me.cbxCommFloatFormat3.Location = New System.Drawing.Point(220, 295)
        Me.cbxCommFloatFormat3.Name = "cbxCommFloatFormat3"
        Me.cbxCommFloatFormat3.Size = New System.Drawing.Size(156, 28)
        Me.cbxCommFloatFormat3.TabIndex = 8
        Me.cbxCommFloatFormat3.Text = "Normal"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 291)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 20)
        Me.Label20.TabIndex = 271
        Me.Label20.Text = "Floating Format"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 255)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 20)
        Me.Label25.TabIndex = 269
        Me.Label25.Text = "Modbus Protocol"
        '
        'cbXCommProtocol3
        '
        Me.cbXCommProtocol3.FormattingEnabled = True
        Me.cbXCommProtocol3.Items.AddRange(New Object() {"ASCII", "RTU"})
        Me.cbXCommProtocol3.Location = New System.Drawing.Point(220, 257)
        Me.cbXCommProtocol3.Name = "cbXCommProtocol3"
        Me.cbXCommProtocol3.Size = New System.Drawing.Size(156, 28)
        Me.cbXCommProtocol3.TabIndex = 7
        Me.cbXCommProtocol3.Text = "RTU"
        '
        'cbxPortEnabled3
        '
        Me.cbxPortEnabled3.FormattingEnabled = True
        Me.cbxPortEnabled3.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cbxPortEnabled3.Location = New System.Drawing.Point(220, 3)
        Me.cbxPortEnabled3.Name = "cbxPortEnabled3"
        Me.cbxPortEnabled3.Size = New System.Drawing.Size(156, 28)
        Me.cbxPortEnabled3.TabIndex = 0
        Me.cbxPortEnabled3.Text = "Disabled"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 20)
        Me.Label1.TabIndex = 267
        Me.Label1.Text = "Port Mode"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 147)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(173, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Ethernet MAC Address"
        '
        'mtxtMACAddress
        '
        Me.mtxtMACAddress.Enabled = False
        Me.mtxtMACAddress.Location = New System.Drawing.Point(220, 149)
        Me.mtxtMACAddress.Name = "mtxtMACAddress"
        Me.mtxtMACAddress.Size = New System.Drawing.Size(156, 26)
        Me.mtxtMACAddress.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 20)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Ethernet IP Gateway"
        '
        'mtxtIPGateway
        '
        Me.mtxtIPGateway.Location = New System.Drawing.Point(220, 113)
        Me.mtxtIPGateway.Mask = "###.###.###.###"
        Me.mtxtIPGateway.Name = "mtxtIPGateway"
        Me.mtxtIPGateway.Size = New System.Drawing.Size(156, 26)
        Me.mtxtIPGateway.TabIndex = 3
        Me.mtxtIPGateway.Text = "192168000002"
        Me.mtxtIPGateway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(169, 20)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Ethernet Subnet Mask"
        '
        'mtxtEthernetSubnet
        '
        Me.mtxtEthernetSubnet.Location = New System.Drawing.Point(220, 77)
        Me.mtxtEthernetSubnet.Mask = "###.###.###.###"
        Me.mtxtEthernetSubnet.Name = "mtxtEthernetSubnet"
        Me.mtxtEthernetSubnet.Size = New System.Drawing.Size(156, 26)
        Me.mtxtEthernetSubnet.TabIndex = 2
        Me.mtxtEthernetSubnet.Text = "255255255000"
        Me.mtxtEthernetSubnet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 39)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 20)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "IP Address"
        '
        'mtxtIPAddress
        '
        Me.mtxtIPAddress.Location = New System.Drawing.Point(220, 41)
        Me.mtxtIPAddress.Mask = "###.###.###.###"
        Me.mtxtIPAddress.Name = "mtxtIPAddress"
        Me.mtxtIPAddress.Size = New System.Drawing.Size(156, 26)
        Me.mtxtIPAddress.TabIndex = 1
        Me.mtxtIPAddress.Text = "192168000001"
        Me.mtxtIPAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSubmit1
        '
        Me.btnSubmit1.Enabled = False
        Me.btnSubmit1.Location = New System.Drawing.Point(341, 541)
        Me.btnSubmit1.Name = "btnSubmit1"
        Me.btnSubmit1.Size = New System.Drawing.Size(87, 32)
        Me.btnSubmit1.TabIndex = 0
        Me.btnSubmit1.Text = "&Submit"
        Me.btnSubmit1.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 541)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 32)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'MySerialPort
        '
        '
        'btnRefreshAI1
        '
        Me.btnRefreshAI1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRefreshAI1.Location = New System.Drawing.Point(195, 541)
        Me.btnRefreshAI1.Name = "btnRefreshAI1"
        Me.btnRefreshAI1.Size = New System.Drawing.Size(92, 32)
        Me.btnRefreshAI1.TabIndex = 1
        Me.btnRefreshAI1.Text = "&Refresh"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(457, 60)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 20)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Port Mode"
        Me.Label30.Visible = False
        '
        'frmNGNSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 572)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.btnRefreshAI1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSubmit1)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNGNSetup"
        Me.Text = "NGN Communication Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.tpCom1.ResumeLayout(False)
        Me.tpCom1.PerformLayout()
        Me.tpCom2.ResumeLayout(False)
        Me.tpCom2.PerformLayout()
        Me.tpEthernet.ResumeLayout(False)
        Me.tpEthernet.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
    Friend WithEvents lblModbus As System.Windows.Forms.Label
    Friend WithEvents lblBaudrate As System.Windows.Forms.Label
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents lblStopBits As System.Windows.Forms.Label
    Friend WithEvents lblDataBits As System.Windows.Forms.Label
    Friend WithEvents txtCommID1 As System.Windows.Forms.TextBox
    Friend WithEvents cbxCommBaudrate1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCommParity1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCommDataBits1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCommStopBits1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbXCommProtocol1 As System.Windows.Forms.ComboBox
    Friend WithEvents MySerialPort As System.IO.Ports.SerialPort
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpCom1 As System.Windows.Forms.TabPage
    Friend WithEvents tpCom2 As System.Windows.Forms.TabPage
    Friend WithEvents tpEthernet As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxCommPortMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents mtxtIPAddress As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents mtxtEthernetSubnet As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents mtxtMACAddress As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents mtxtIPGateway As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSubmit1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbxCommFloatFormat1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbxPortEnabled1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCommID2 As System.Windows.Forms.TextBox
    Friend WithEvents cbxCommFloatFormat2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbxPortEnabled2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbxCommPortMode2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbXCommProtocol2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCommStopBits2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbxCommBaudrate2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCommDataBits2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbxCommParity2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshAI1 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRxCount1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtTxCount1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtErrorCount1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtErrorCount2 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtTxCount2 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtRxCount2 As System.Windows.Forms.RichTextBox
    Friend WithEvents cbxPortEnabled3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cbxCommFloatFormat3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbXCommProtocol3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtIPPort As System.Windows.Forms.TextBox
    Friend WithEvents txtEnIPPort As System.Windows.Forms.TextBox
    Friend WithEvents btnMAC As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtpasswordMAC As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents mtxtMACAddressNew As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
