<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemStatus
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

    Friend WithEvents txtSIOBoard As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscreteOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEthernetPort As System.Windows.Forms.TextBox
    Friend WithEvents txtDetector As System.Windows.Forms.TextBox
    Friend WithEvents txtUSBPort As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialPort As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtPulseInput As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscreteInput As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogInput As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtLastDateTime As System.Windows.Forms.TextBox
    Friend WithEvents txtSystemVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnRefreshAI1 As System.Windows.Forms.Button
    Friend WithEvents txtCPUTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCPLDsoft As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCPLDBoard As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblHVMonitor0 As System.Windows.Forms.Label
    Friend WithEvents txtHVMonitor1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTopCountStable As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtFilterDataCount As System.Windows.Forms.TextBox
    Friend WithEvents txtHVMonitor0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAIRaw As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSysyemErr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPowerType As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPrempType As System.Windows.Forms.TextBox
    Friend WithEvents txtHVControlTC As System.Windows.Forms.TextBox
    Friend WithEvents txtCPLDVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblTempUnit As System.Windows.Forms.Label
    Friend WithEvents txtCenterCount As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblHV0Control As System.Windows.Forms.Label
    Friend WithEvents txtHV1AutoControl As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtDACOutput0 As System.Windows.Forms.TextBox
    Friend WithEvents txtHV0AutoControl As System.Windows.Forms.TextBox
    Friend WithEvents txtDACOutput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBatteryVotage As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtDataCount As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtSysyemErr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTopCount As System.Windows.Forms.TextBox
    Friend WithEvents txtSoftwareErr As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseCount As System.Windows.Forms.TextBox
    Friend WithEvents txtRTDTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtIBPTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtIBPTempStable As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtVRef4096 As System.Windows.Forms.TextBox
    Friend WithEvents txtVRef3000 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cbxSmartIOType As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPowerSupplyCount As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtCompileDT As System.Windows.Forms.TextBox
    Friend WithEvents chkAuto1 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtWCount1 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtLastTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtLastHVStep1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLasHVControl1 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtIBPVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtStableHVStep1 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblHVControl As System.Windows.Forms.Label
    Friend WithEvents txtMinWCount1 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtLastTC As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtRBPPartNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtRBPVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtCPUPartNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtBootloaderPartNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtBootloaderVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents cbxSystemStatusSummary As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSysInitErrStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cbxRunTimeErrStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents cbxSysErrStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents cbxCPLDStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtSystemStatusSummary As System.Windows.Forms.TextBox
    Friend WithEvents cbxSysyemErr1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSoftwareErr As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSysyemErr2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtCompileDTIBP As System.Windows.Forms.TextBox
    Friend WithEvents txtCountPerSec As System.Windows.Forms.TextBox
    Friend WithEvents txtRBPCompileDT As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtFieldbusIODT As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtFieldbusIOVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtBootloaderDT As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
End Class
