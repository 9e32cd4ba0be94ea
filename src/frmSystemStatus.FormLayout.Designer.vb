Partial Class frmSystemStatus
    Inherits System.Windows.Forms.Form

    ' Form layout: board information on the first tab, detector and high voltage status on the
    ' other two; Timer1 drives Auto Refresh.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components) With {.Interval = 3000}
        Me.TabControl1 = New TabControl With {.Location = New Point(3, 3), .Size = New System.Drawing.Size(780, 500)}
        Me.TabPage1 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(772, 474), .Text = "System Information"}
        Me.TabPage2 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(772, 474), .Text = "Detector Status"}
        Me.TabPage3 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(772, 474), .Text = "High Voltage"}
        Me.GroupBox1 = New GroupBox With {.Location = New Point(6, 6), .Size = New System.Drawing.Size(330, 350), .Text = "Hardware Configuration"}
        Me.Label1 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "SIO Board"}
        Me.txtSIOBoard = New TextBox With {.Location = New Point(180, 22), .Size = New System.Drawing.Size(130, 21)}
        Me.Label2 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "Analog Input"}
        Me.txtAnalogInput = New TextBox With {.Location = New Point(180, 48), .Size = New System.Drawing.Size(130, 21)}
        Me.Label3 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "Discrete Input"}
        Me.txtDiscreteInput = New TextBox With {.Location = New Point(180, 74), .Size = New System.Drawing.Size(130, 21)}
        Me.Label4 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "Pulse Input"}
        Me.txtPulseInput = New TextBox With {.Location = New Point(180, 100), .Size = New System.Drawing.Size(130, 21)}
        Me.Label5 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "Analog Output"}
        Me.txtAnalogOutput = New TextBox With {.Location = New Point(180, 126), .Size = New System.Drawing.Size(130, 21)}
        Me.Label6 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "Discrete Output"}
        Me.txtDiscreteOutput = New TextBox With {.Location = New Point(180, 152), .Size = New System.Drawing.Size(130, 21)}
        Me.Label7 = New Label With {.AutoSize = True, .Location = New Point(10, 181), .Text = "Serial Port"}
        Me.txtSerialPort = New TextBox With {.Location = New Point(180, 178), .Size = New System.Drawing.Size(130, 21)}
        Me.Label8 = New Label With {.AutoSize = True, .Location = New Point(10, 207), .Text = "USB Port"}
        Me.txtUSBPort = New TextBox With {.Location = New Point(180, 204), .Size = New System.Drawing.Size(130, 21)}
        Me.Label9 = New Label With {.AutoSize = True, .Location = New Point(10, 233), .Text = "Detector"}
        Me.txtDetector = New TextBox With {.Location = New Point(180, 230), .Size = New System.Drawing.Size(130, 21)}
        Me.Label10 = New Label With {.AutoSize = True, .Location = New Point(10, 259), .Text = "Ethernet Port"}
        Me.txtEthernetPort = New TextBox With {.Location = New Point(180, 256), .Size = New System.Drawing.Size(130, 21)}
        Me.Label11 = New Label With {.AutoSize = True, .Location = New Point(10, 285), .Text = "Power Supply Count"}
        Me.cbxPowerSupplyCount = New ComboBox With {.Location = New Point(180, 282), .Size = New System.Drawing.Size(130, 21)}
        Me.Label12 = New Label With {.AutoSize = True, .Location = New Point(10, 311), .Text = "Smart I/O Type"}
        Me.cbxSmartIOType = New ComboBox With {.Location = New Point(180, 308), .Size = New System.Drawing.Size(130, 21)}
        Me.GroupBox2 = New GroupBox With {.Location = New Point(345, 6), .Size = New System.Drawing.Size(420, 376), .Text = "Version"}
        Me.Label13 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "System Version"}
        Me.txtSystemVersion = New TextBox With {.Location = New Point(180, 22), .Size = New System.Drawing.Size(220, 21)}
        Me.Label14 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "Compile Date/Time"}
        Me.txtCompileDT = New TextBox With {.Location = New Point(180, 48), .Size = New System.Drawing.Size(220, 21)}
        Me.Label15 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "RBP Version"}
        Me.txtRBPVersion = New TextBox With {.Location = New Point(180, 74), .Size = New System.Drawing.Size(220, 21)}
        Me.Label16 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "RBP Part Number"}
        Me.txtRBPPartNumber = New TextBox With {.Location = New Point(180, 100), .Size = New System.Drawing.Size(220, 21)}
        Me.Label17 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "RBP Compile Date/Time"}
        Me.txtRBPCompileDT = New TextBox With {.Location = New Point(180, 126), .Size = New System.Drawing.Size(220, 21)}
        Me.Label18 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "Bootloader Version"}
        Me.txtBootloaderVersion = New TextBox With {.Location = New Point(180, 152), .Size = New System.Drawing.Size(220, 21)}
        Me.Label19 = New Label With {.AutoSize = True, .Location = New Point(10, 181), .Text = "Bootloader Part Number"}
        Me.txtBootloaderPartNumber = New TextBox With {.Location = New Point(180, 178), .Size = New System.Drawing.Size(220, 21)}
        Me.Label20 = New Label With {.AutoSize = True, .Location = New Point(10, 207), .Text = "Bootloader Date/Time"}
        Me.txtBootloaderDT = New TextBox With {.Location = New Point(180, 204), .Size = New System.Drawing.Size(220, 21)}
        Me.Label21 = New Label With {.AutoSize = True, .Location = New Point(10, 233), .Text = "CPU Part Number"}
        Me.txtCPUPartNumber = New TextBox With {.Location = New Point(180, 230), .Size = New System.Drawing.Size(220, 21)}
        Me.Label22 = New Label With {.AutoSize = True, .Location = New Point(10, 259), .Text = "Fieldbus I/O Version"}
        Me.txtFieldbusIOVersion = New TextBox With {.Location = New Point(180, 256), .Size = New System.Drawing.Size(220, 21)}
        Me.Label23 = New Label With {.AutoSize = True, .Location = New Point(10, 285), .Text = "Fieldbus I/O Date/Time"}
        Me.txtFieldbusIODT = New TextBox With {.Location = New Point(180, 282), .Size = New System.Drawing.Size(220, 21)}
        Me.Label24 = New Label With {.AutoSize = True, .Location = New Point(10, 311), .Text = "CPLD Software"}
        Me.txtCPLDsoft = New TextBox With {.Location = New Point(180, 308), .Size = New System.Drawing.Size(220, 21)}
        Me.Label25 = New Label With {.AutoSize = True, .Location = New Point(10, 337), .Text = "CPLD Board"}
        Me.txtCPLDBoard = New TextBox With {.Location = New Point(180, 334), .Size = New System.Drawing.Size(220, 21)}
        Me.Label26 = New Label With {.AutoSize = True, .Location = New Point(16, 373), .Text = "Last Date/Time"}
        Me.txtLastDateTime = New TextBox With {.Location = New Point(176, 370), .Size = New System.Drawing.Size(150, 21)}
        Me.Label27 = New Label With {.AutoSize = True, .Location = New Point(16, 399), .Text = "CPU Temperature"}
        Me.txtCPUTemp = New TextBox With {.Location = New Point(176, 396), .Size = New System.Drawing.Size(100, 21)}
        Me.lblTempUnit = New Label With {.AutoSize = True, .Location = New Point(282, 399), .Text = "°C"}
        Me.Label28 = New Label With {.AutoSize = True, .Location = New Point(16, 425), .Text = "VRef 4.096V"}
        Me.txtVRef4096 = New TextBox With {.Location = New Point(176, 422), .Size = New System.Drawing.Size(100, 21)}
        Me.Label29 = New Label With {.AutoSize = True, .Location = New Point(16, 451), .Text = "VRef 3.000V"}
        Me.txtVRef3000 = New TextBox With {.Location = New Point(176, 448), .Size = New System.Drawing.Size(100, 21)}
        Me.GroupBox3 = New GroupBox With {.Location = New Point(6, 6), .Size = New System.Drawing.Size(360, 316), .Text = "Detector Board"}
        Me.Label30 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "Power Type"}
        Me.txtPowerType = New TextBox With {.Location = New Point(180, 22), .Size = New System.Drawing.Size(170, 21)}
        Me.Label31 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "Preamp Type"}
        Me.txtPrempType = New TextBox With {.Location = New Point(180, 48), .Size = New System.Drawing.Size(170, 21)}
        Me.Label32 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "IBP Version"}
        Me.txtIBPVersion = New TextBox With {.Location = New Point(180, 74), .Size = New System.Drawing.Size(170, 21)}
        Me.Label33 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "IBP Compile Date/Time"}
        Me.txtCompileDTIBP = New TextBox With {.Location = New Point(180, 100), .Size = New System.Drawing.Size(170, 21)}
        Me.Label34 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "CPLD Status"}
        Me.cbxCPLDStatus = New ComboBox With {.Location = New Point(180, 126), .Size = New System.Drawing.Size(170, 21)}
        Me.Label35 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "CPLD Version"}
        Me.txtCPLDVersion = New TextBox With {.Location = New Point(180, 152), .Size = New System.Drawing.Size(170, 21)}
        Me.Label36 = New Label With {.AutoSize = True, .Location = New Point(10, 181), .Text = "RTD Temperature"}
        Me.txtRTDTemp = New TextBox With {.Location = New Point(180, 178), .Size = New System.Drawing.Size(170, 21)}
        Me.Label37 = New Label With {.AutoSize = True, .Location = New Point(10, 207), .Text = "IBP Temperature"}
        Me.txtIBPTemp = New TextBox With {.Location = New Point(180, 204), .Size = New System.Drawing.Size(170, 21)}
        Me.Label38 = New Label With {.AutoSize = True, .Location = New Point(10, 233), .Text = "IBP Temperature Stable"}
        Me.txtIBPTempStable = New TextBox With {.Location = New Point(180, 230), .Size = New System.Drawing.Size(170, 21)}
        Me.Label39 = New Label With {.AutoSize = True, .Location = New Point(10, 259), .Text = "AI Raw"}
        Me.txtAIRaw = New TextBox With {.Location = New Point(180, 256), .Size = New System.Drawing.Size(170, 21)}
        Me.Label40 = New Label With {.AutoSize = True, .Location = New Point(10, 285), .Text = "Battery Voltage"}
        Me.txtBatteryVotage = New TextBox With {.Location = New Point(180, 282), .Size = New System.Drawing.Size(170, 21)}
        Me.GroupBox4 = New GroupBox With {.Location = New Point(375, 6), .Size = New System.Drawing.Size(330, 264), .Text = "Counts"}
        Me.Label41 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "Base Count"}
        Me.txtBaseCount = New TextBox With {.Location = New Point(180, 22), .Size = New System.Drawing.Size(140, 21)}
        Me.Label42 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "Top Count"}
        Me.txtTopCount = New TextBox With {.Location = New Point(180, 48), .Size = New System.Drawing.Size(140, 21)}
        Me.Label43 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "Data Count"}
        Me.txtDataCount = New TextBox With {.Location = New Point(180, 74), .Size = New System.Drawing.Size(140, 21)}
        Me.Label44 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "Center Count"}
        Me.txtCenterCount = New TextBox With {.Location = New Point(180, 100), .Size = New System.Drawing.Size(140, 21)}
        Me.Label45 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "Top Count Stable"}
        Me.txtTopCountStable = New TextBox With {.Location = New Point(180, 126), .Size = New System.Drawing.Size(140, 21)}
        Me.Label46 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "Filter Data Count"}
        Me.txtFilterDataCount = New TextBox With {.Location = New Point(180, 152), .Size = New System.Drawing.Size(140, 21)}
        Me.Label47 = New Label With {.AutoSize = True, .Location = New Point(10, 181), .Text = "Counts/Sec"}
        Me.txtCountPerSec = New TextBox With {.Location = New Point(180, 178), .Size = New System.Drawing.Size(140, 21)}
        Me.Label48 = New Label With {.AutoSize = True, .Location = New Point(10, 207), .Text = "W Count 1"}
        Me.txtWCount1 = New TextBox With {.Location = New Point(180, 204), .Size = New System.Drawing.Size(140, 21)}
        Me.Label49 = New Label With {.AutoSize = True, .Location = New Point(10, 233), .Text = "Min W Count 1"}
        Me.txtMinWCount1 = New TextBox With {.Location = New Point(180, 230), .Size = New System.Drawing.Size(140, 21)}
        Me.Label50 = New Label With {.AutoSize = True, .Location = New Point(16, 339), .Text = "System Error 1"}
        Me.txtSysyemErr1 = New TextBox With {.Location = New Point(146, 336), .Size = New System.Drawing.Size(100, 21)}
        Me.cbxSysyemErr1 = New ComboBox With {.Location = New Point(252, 336), .Size = New System.Drawing.Size(420, 21)}
        Me.Label51 = New Label With {.AutoSize = True, .Location = New Point(16, 365), .Text = "System Error 2"}
        Me.txtSysyemErr2 = New TextBox With {.Location = New Point(146, 362), .Size = New System.Drawing.Size(100, 21)}
        Me.cbxSysyemErr2 = New ComboBox With {.Location = New Point(252, 362), .Size = New System.Drawing.Size(420, 21)}
        Me.Label52 = New Label With {.AutoSize = True, .Location = New Point(16, 391), .Text = "Software Error"}
        Me.txtSoftwareErr = New TextBox With {.Location = New Point(146, 388), .Size = New System.Drawing.Size(100, 21)}
        Me.cbxSoftwareErr = New ComboBox With {.Location = New Point(252, 388), .Size = New System.Drawing.Size(420, 21)}
        Me.GroupBox5 = New GroupBox With {.Location = New Point(6, 6), .Size = New System.Drawing.Size(400, 340), .Text = "High Voltage Control"}
        Me.lblHVMonitor0 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "HV Monitor Voltage 1"}
        Me.txtHVMonitor0 = New TextBox With {.Location = New Point(200, 22), .Size = New System.Drawing.Size(160, 21)}
        Me.Label53 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "HV Monitor Voltage 2"}
        Me.txtHVMonitor1 = New TextBox With {.Location = New Point(200, 48), .Size = New System.Drawing.Size(160, 21)}
        Me.lblHV0Control = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "HV 1 Volt(Auto Control)"}
        Me.txtHV0AutoControl = New TextBox With {.Location = New Point(200, 74), .Size = New System.Drawing.Size(160, 21)}
        Me.Label54 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "HV 2 Volt(Auto Control)"}
        Me.txtHV1AutoControl = New TextBox With {.Location = New Point(200, 100), .Size = New System.Drawing.Size(160, 21)}
        Me.Label55 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "DAC Output 1"}
        Me.txtDACOutput0 = New TextBox With {.Location = New Point(200, 126), .Size = New System.Drawing.Size(160, 21)}
        Me.Label56 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "DAC Output 2"}
        Me.txtDACOutput1 = New TextBox With {.Location = New Point(200, 152), .Size = New System.Drawing.Size(160, 21)}
        Me.Label57 = New Label With {.AutoSize = True, .Location = New Point(10, 181), .Text = "HV Control TC"}
        Me.txtHVControlTC = New TextBox With {.Location = New Point(200, 178), .Size = New System.Drawing.Size(160, 21)}
        Me.Label58 = New Label With {.AutoSize = True, .Location = New Point(10, 207), .Text = "Last TC"}
        Me.txtLastTC = New TextBox With {.Location = New Point(200, 204), .Size = New System.Drawing.Size(160, 21)}
        Me.Label59 = New Label With {.AutoSize = True, .Location = New Point(10, 233), .Text = "Stable HV Step"}
        Me.txtStableHVStep1 = New TextBox With {.Location = New Point(200, 230), .Size = New System.Drawing.Size(160, 21)}
        Me.Label60 = New Label With {.AutoSize = True, .Location = New Point(10, 259), .Text = "Last HV Control"}
        Me.txtLasHVControl1 = New TextBox With {.Location = New Point(200, 256), .Size = New System.Drawing.Size(160, 21)}
        Me.Label61 = New Label With {.AutoSize = True, .Location = New Point(10, 285), .Text = "Last HV Step"}
        Me.txtLastHVStep1 = New TextBox With {.Location = New Point(200, 282), .Size = New System.Drawing.Size(160, 21)}
        Me.Label62 = New Label With {.AutoSize = True, .Location = New Point(10, 311), .Text = "Last Temperature"}
        Me.txtLastTemp = New TextBox With {.Location = New Point(200, 308), .Size = New System.Drawing.Size(160, 21)}
        Me.Label63 = New Label With {.AutoSize = True, .Location = New Point(16, 363), .Text = "System Error Status"}
        Me.cbxSysErrStatus = New ComboBox With {.Location = New Point(186, 360), .Size = New System.Drawing.Size(420, 21)}
        Me.Label64 = New Label With {.AutoSize = True, .Location = New Point(16, 389), .Text = "System Init Error Status"}
        Me.cbxSysInitErrStatus = New ComboBox With {.Location = New Point(186, 386), .Size = New System.Drawing.Size(420, 21)}
        Me.Label65 = New Label With {.AutoSize = True, .Location = New Point(16, 415), .Text = "Run Time Error Status"}
        Me.cbxRunTimeErrStatus = New ComboBox With {.Location = New Point(186, 412), .Size = New System.Drawing.Size(420, 21)}
        Me.Label66 = New Label With {.AutoSize = True, .Location = New Point(16, 513), .Text = "System Status Summary"}
        Me.txtSystemStatusSummary = New TextBox With {.Location = New Point(186, 510), .Size = New System.Drawing.Size(100, 21)}
        Me.cbxSystemStatusSummary = New ComboBox With {.Location = New Point(292, 510), .Size = New System.Drawing.Size(420, 21)}
        Me.lblHVControl = New Label With {.AutoSize = True, .Location = New Point(16, 540)}
        Me.chkAuto1 = New CheckBox With {.Location = New Point(16, 566), .Size = New System.Drawing.Size(120, 24), .Text = "Auto Refresh"}
        Me.btnRefreshAI1 = New Button With {.Location = New Point(520, 564), .Size = New System.Drawing.Size(105, 28), .Text = "&Refresh"}
        Me.btnCancel = New Button With {.Location = New Point(640, 564), .Size = New System.Drawing.Size(105, 28), .Text = "&Cancel"}
        Me.cbxPowerSupplyCount.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cbxSmartIOType.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.SuspendLayout()
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.txtSIOBoard, Me.Label2, Me.txtAnalogInput, Me.Label3, Me.txtDiscreteInput, Me.Label4, Me.txtPulseInput, Me.Label5, Me.txtAnalogOutput, Me.Label6, Me.txtDiscreteOutput, Me.Label7, Me.txtSerialPort, Me.Label8, Me.txtUSBPort, Me.Label9, Me.txtDetector, Me.Label10, Me.txtEthernetPort, Me.Label11, Me.cbxPowerSupplyCount, Me.Label12, Me.cbxSmartIOType})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label13, Me.txtSystemVersion, Me.Label14, Me.txtCompileDT, Me.Label15, Me.txtRBPVersion, Me.Label16, Me.txtRBPPartNumber, Me.Label17, Me.txtRBPCompileDT, Me.Label18, Me.txtBootloaderVersion, Me.Label19, Me.txtBootloaderPartNumber, Me.Label20, Me.txtBootloaderDT, Me.Label21, Me.txtCPUPartNumber, Me.Label22, Me.txtFieldbusIOVersion, Me.Label23, Me.txtFieldbusIODT, Me.Label24, Me.txtCPLDsoft, Me.Label25, Me.txtCPLDBoard})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label30, Me.txtPowerType, Me.Label31, Me.txtPrempType, Me.Label32, Me.txtIBPVersion, Me.Label33, Me.txtCompileDTIBP, Me.Label34, Me.cbxCPLDStatus, Me.Label35, Me.txtCPLDVersion, Me.Label36, Me.txtRTDTemp, Me.Label37, Me.txtIBPTemp, Me.Label38, Me.txtIBPTempStable, Me.Label39, Me.txtAIRaw, Me.Label40, Me.txtBatteryVotage})
        Me.GroupBox4.Controls.AddRange(New Control() {Me.Label41, Me.txtBaseCount, Me.Label42, Me.txtTopCount, Me.Label43, Me.txtDataCount, Me.Label44, Me.txtCenterCount, Me.Label45, Me.txtTopCountStable, Me.Label46, Me.txtFilterDataCount, Me.Label47, Me.txtCountPerSec, Me.Label48, Me.txtWCount1, Me.Label49, Me.txtMinWCount1})
        Me.GroupBox5.Controls.AddRange(New Control() {Me.lblHVMonitor0, Me.txtHVMonitor0, Me.Label53, Me.txtHVMonitor1, Me.lblHV0Control, Me.txtHV0AutoControl, Me.Label54, Me.txtHV1AutoControl, Me.Label55, Me.txtDACOutput0, Me.Label56, Me.txtDACOutput1, Me.Label57, Me.txtHVControlTC, Me.Label58, Me.txtLastTC, Me.Label59, Me.txtStableHVStep1, Me.Label60, Me.txtLasHVControl1, Me.Label61, Me.txtLastHVStep1, Me.Label62, Me.txtLastTemp})
        Me.TabPage1.Controls.AddRange(New Control() {Me.GroupBox1, Me.GroupBox2, Me.Label26, Me.txtLastDateTime, Me.Label27, Me.txtCPUTemp, Me.lblTempUnit, Me.Label28, Me.txtVRef4096, Me.Label29, Me.txtVRef3000})
        Me.TabPage2.Controls.AddRange(New Control() {Me.GroupBox3, Me.GroupBox4, Me.Label50, Me.txtSysyemErr1, Me.cbxSysyemErr1, Me.Label51, Me.txtSysyemErr2, Me.cbxSysyemErr2, Me.Label52, Me.txtSoftwareErr, Me.cbxSoftwareErr})
        Me.TabPage3.Controls.AddRange(New Control() {Me.GroupBox5, Me.Label63, Me.cbxSysErrStatus, Me.Label64, Me.cbxSysInitErrStatus, Me.Label65, Me.cbxRunTimeErrStatus})
        Me.TabControl1.Controls.AddRange(New Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.Label66, Me.txtSystemStatusSummary, Me.cbxSystemStatusSummary, Me.lblHVControl, Me.chkAuto1, Me.btnRefreshAI1, Me.btnCancel})
        Me.ClientSize = New System.Drawing.Size(786, 600)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSystemStatus"
        Me.Text = "System Status"
        Me.ResumeLayout(False)
    End Sub
End Class
