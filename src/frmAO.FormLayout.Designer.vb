Partial Class frmAO
    Inherits System.Windows.Forms.Form

    ' Form layout: the three current outputs A, B and C on one tab each. Hidden controls hold
    ' lists the code reads by index (measurement types and units of a Talratra source).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New TabControl With {.Location = New Point(3, 3), .Size = New System.Drawing.Size(720, 440)}
        Me.TabPage1 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(712, 414), .Text = "Current Output A"}
        Me.Label1 = New Label With {.AutoSize = True, .Location = New Point(8, 13), .Text = "Source"}
        Me.cbxSourceID1 = New ComboBox With {.Location = New Point(148, 10), .Size = New System.Drawing.Size(160, 21)}
        Me.Label2 = New Label With {.AutoSize = True, .Location = New Point(8, 39), .Text = "Measurement"}
        Me.cbxMeasurementID1 = New ComboBox With {.Location = New Point(148, 36), .Size = New System.Drawing.Size(160, 21)}
        Me.Label58 = New Label With {.AutoSize = True, .Location = New Point(8, 65), .Text = "Output Type"}
        Me.txtOutputType1 = New TextBox With {.Location = New Point(148, 62), .Size = New System.Drawing.Size(160, 21)}
        Me.cboOutputType1 = New ComboBox With {.Location = New Point(314, 62), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label34 = New Label With {.AutoSize = True, .Location = New Point(8, 91), .Text = "Engineering Unit(EU)"}
        Me.txtEU1 = New TextBox With {.Location = New Point(148, 88), .Size = New System.Drawing.Size(160, 21)}
        Me.cboEU1 = New ComboBox With {.Location = New Point(314, 88), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label63 = New Label With {.AutoSize = True, .Location = New Point(8, 117), .Text = "Minimum mA"}
        Me.txtMinCurrent1 = New TextBox With {.Location = New Point(148, 114), .Size = New System.Drawing.Size(160, 21)}
        Me.Label62 = New Label With {.AutoSize = True, .Location = New Point(8, 143), .Text = "Maximum mA"}
        Me.txtMaxCurrent1 = New TextBox With {.Location = New Point(148, 140), .Size = New System.Drawing.Size(160, 21)}
        Me.Label61 = New Label With {.AutoSize = True, .Location = New Point(8, 169), .Text = "Min Value@Min mA"}
        Me.txtMinValue1 = New TextBox With {.Location = New Point(148, 166), .Size = New System.Drawing.Size(160, 21)}
        Me.Label56 = New Label With {.AutoSize = True, .Location = New Point(8, 195), .Text = "Max Value@Max mA"}
        Me.txtMaxValue1 = New TextBox With {.Location = New Point(148, 192), .Size = New System.Drawing.Size(160, 21)}
        Me.Label54 = New Label With {.AutoSize = True, .Location = New Point(8, 221), .Text = "Output Mode"}
        Me.cbxManual1 = New ComboBox With {.Location = New Point(148, 218), .Size = New System.Drawing.Size(160, 21)}
        Me.lblPresentValue1 = New Label With {.AutoSize = True, .Location = New Point(8, 247), .Text = "Present Value"}
        Me.txtManualValue1 = New TextBox With {.Location = New Point(148, 244), .Size = New System.Drawing.Size(160, 21)}
        Me.Label57 = New Label With {.AutoSize = True, .Location = New Point(8, 273), .Text = "Alarm Action"}
        Me.cbxAlarmAction1 = New ComboBox With {.Location = New Point(148, 270), .Size = New System.Drawing.Size(160, 21)}
        Me.Label65 = New Label With {.AutoSize = True, .Location = New Point(8, 299), .Text = "Mode"}
        Me.cbxMode1 = New ComboBox With {.Location = New Point(148, 296), .Size = New System.Drawing.Size(160, 21)}
        Me.Label134 = New Label With {.AutoSize = True, .Location = New Point(8, 325), .Text = "Flow Time Unit", .Visible = False}
        Me.cbxFlowTimeUnit1 = New ComboBox With {.Location = New Point(148, 322), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.txtFlowTimeUnit1 = New TextBox With {.Location = New Point(314, 322), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label53 = New Label With {.AutoSize = True, .Location = New Point(370, 13), .Text = "Status"}
        Me.txtStatus1 = New TextBox With {.Location = New Point(500, 10), .Size = New System.Drawing.Size(200, 21)}
        Me.Label60 = New Label With {.AutoSize = True, .Location = New Point(370, 39), .Text = "Live Value(EU)"}
        Me.txtLiveValue1 = New TextBox With {.Location = New Point(500, 36), .Size = New System.Drawing.Size(150, 21)}
        Me.Label55 = New Label With {.AutoSize = True, .Location = New Point(370, 65), .Text = "Output Current(mA)"}
        Me.txtCurrentValue1 = New TextBox With {.Location = New Point(500, 62), .Size = New System.Drawing.Size(150, 21)}
        Me.Label17 = New Label With {.AutoSize = True, .Location = New Point(370, 91), .Text = "Required Output mA"}
        Me.txtRequireOutmA1 = New TextBox With {.Location = New Point(500, 88), .Size = New System.Drawing.Size(150, 21)}
        Me.Label50 = New Label With {.AutoSize = True, .Location = New Point(370, 117), .Text = "In Calibration"}
        Me.cboInCalibration1 = New ComboBox With {.Location = New Point(500, 114), .Size = New System.Drawing.Size(150, 21)}
        Me.Label109 = New Label With {.AutoSize = True, .Location = New Point(370, 143), .Text = "Calibration Point"}
        Me.cbxCALPoint1 = New ComboBox With {.Location = New Point(500, 140), .Size = New System.Drawing.Size(150, 21)}
        Me.GroupBox1 = New GroupBox With {.Location = New Point(370, 172), .Size = New System.Drawing.Size(330, 186), .Text = "Calibration Point"}
        Me.Label49 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "#1 EU Min Value"}
        Me.txtEUMinValue1 = New TextBox With {.Location = New Point(170, 22), .Size = New System.Drawing.Size(140, 21)}
        Me.Label48 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "#2 EU Mid Value"}
        Me.txtEUMidValue1 = New TextBox With {.Location = New Point(170, 48), .Size = New System.Drawing.Size(140, 21)}
        Me.Label6 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "#3 EU Max Value"}
        Me.txtEUMaxValue1 = New TextBox With {.Location = New Point(170, 74), .Size = New System.Drawing.Size(140, 21)}
        Me.Label5 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "#1 Raw Min Value(mA)"}
        Me.txtRawMinValue1 = New TextBox With {.Location = New Point(170, 100), .Size = New System.Drawing.Size(140, 21)}
        Me.Label4 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "#2 Raw Mid Value(mA)"}
        Me.txtRawMidValue1 = New TextBox With {.Location = New Point(170, 126), .Size = New System.Drawing.Size(140, 21)}
        Me.Label3 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "#3 Raw Max Value(mA)"}
        Me.txtRawMaxValue1 = New TextBox With {.Location = New Point(170, 152), .Size = New System.Drawing.Size(140, 21)}
        Me.TabPage2 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(712, 414), .Text = "Current Output B"}
        Me.Label14 = New Label With {.AutoSize = True, .Location = New Point(8, 13), .Text = "Source"}
        Me.cbxSourceID2 = New ComboBox With {.Location = New Point(148, 10), .Size = New System.Drawing.Size(160, 21)}
        Me.Label15 = New Label With {.AutoSize = True, .Location = New Point(8, 39), .Text = "Measurement"}
        Me.cbxMeasurementID2 = New ComboBox With {.Location = New Point(148, 36), .Size = New System.Drawing.Size(160, 21)}
        Me.Label59 = New Label With {.AutoSize = True, .Location = New Point(8, 65), .Text = "Output Type"}
        Me.txtOutputType2 = New TextBox With {.Location = New Point(148, 62), .Size = New System.Drawing.Size(160, 21)}
        Me.cboOutputType2 = New ComboBox With {.Location = New Point(314, 62), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label13 = New Label With {.AutoSize = True, .Location = New Point(8, 91), .Text = "Engineering Unit(EU)"}
        Me.txtEU2 = New TextBox With {.Location = New Point(148, 88), .Size = New System.Drawing.Size(160, 21)}
        Me.cboEU2 = New ComboBox With {.Location = New Point(314, 88), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label39 = New Label With {.AutoSize = True, .Location = New Point(8, 117), .Text = "Minimum mA"}
        Me.txtMinCurrent2 = New TextBox With {.Location = New Point(148, 114), .Size = New System.Drawing.Size(160, 21)}
        Me.Label38 = New Label With {.AutoSize = True, .Location = New Point(8, 143), .Text = "Maximum mA"}
        Me.txtMaxCurrent2 = New TextBox With {.Location = New Point(148, 140), .Size = New System.Drawing.Size(160, 21)}
        Me.Label37 = New Label With {.AutoSize = True, .Location = New Point(8, 169), .Text = "Min Value@Min mA"}
        Me.txtMinValue2 = New TextBox With {.Location = New Point(148, 166), .Size = New System.Drawing.Size(160, 21)}
        Me.Label35 = New Label With {.AutoSize = True, .Location = New Point(8, 195), .Text = "Max Value@Max mA"}
        Me.txtMaxValue2 = New TextBox With {.Location = New Point(148, 192), .Size = New System.Drawing.Size(160, 21)}
        Me.Label41 = New Label With {.AutoSize = True, .Location = New Point(8, 221), .Text = "Output Mode"}
        Me.cbxManual2 = New ComboBox With {.Location = New Point(148, 218), .Size = New System.Drawing.Size(160, 21)}
        Me.lblPresentValue2 = New Label With {.AutoSize = True, .Location = New Point(8, 247), .Text = "Present Value"}
        Me.txtManualValue2 = New TextBox With {.Location = New Point(148, 244), .Size = New System.Drawing.Size(160, 21)}
        Me.Label52 = New Label With {.AutoSize = True, .Location = New Point(8, 273), .Text = "Alarm Action"}
        Me.cbxAlarmAction2 = New ComboBox With {.Location = New Point(148, 270), .Size = New System.Drawing.Size(160, 21)}
        Me.Label135 = New Label With {.AutoSize = True, .Location = New Point(8, 299), .Text = "Flow Time Unit", .Visible = False}
        Me.cbxFlowTimeUnit2 = New ComboBox With {.Location = New Point(148, 296), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.txtFlowTimeUnit2 = New TextBox With {.Location = New Point(314, 296), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label28 = New Label With {.AutoSize = True, .Location = New Point(370, 13), .Text = "Status"}
        Me.txtStatus2 = New TextBox With {.Location = New Point(500, 10), .Size = New System.Drawing.Size(200, 21)}
        Me.Label36 = New Label With {.AutoSize = True, .Location = New Point(370, 39), .Text = "Live Value(EU)"}
        Me.txtLiveValue2 = New TextBox With {.Location = New Point(500, 36), .Size = New System.Drawing.Size(150, 21)}
        Me.Label29 = New Label With {.AutoSize = True, .Location = New Point(370, 65), .Text = "Output Current(mA)"}
        Me.txtCurrentValue2 = New TextBox With {.Location = New Point(500, 62), .Size = New System.Drawing.Size(150, 21)}
        Me.Label46 = New Label With {.AutoSize = True, .Location = New Point(370, 91), .Text = "Required Output mA"}
        Me.txtRequireOutmA2 = New TextBox With {.Location = New Point(500, 88), .Size = New System.Drawing.Size(150, 21)}
        Me.Label16 = New Label With {.AutoSize = True, .Location = New Point(370, 117), .Text = "In Calibration"}
        Me.cboInCalibration2 = New ComboBox With {.Location = New Point(500, 114), .Size = New System.Drawing.Size(150, 21)}
        Me.Label83 = New Label With {.AutoSize = True, .Location = New Point(370, 143), .Text = "Calibration Point"}
        Me.cbxCALPoint2 = New ComboBox With {.Location = New Point(500, 140), .Size = New System.Drawing.Size(150, 21)}
        Me.GroupBox2 = New GroupBox With {.Location = New Point(370, 172), .Size = New System.Drawing.Size(330, 186), .Text = "Calibration Point"}
        Me.Label11 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "#1 EU Min Value"}
        Me.txtEUMinValue2 = New TextBox With {.Location = New Point(170, 22), .Size = New System.Drawing.Size(140, 21)}
        Me.Label10 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "#2 EU Mid Value"}
        Me.txtEUMidValue2 = New TextBox With {.Location = New Point(170, 48), .Size = New System.Drawing.Size(140, 21)}
        Me.Label9 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "#3 EU Max Value"}
        Me.txtEUMaxValue2 = New TextBox With {.Location = New Point(170, 74), .Size = New System.Drawing.Size(140, 21)}
        Me.Label8 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "#1 Raw Min Value(mA)"}
        Me.txtRawMinValue2 = New TextBox With {.Location = New Point(170, 100), .Size = New System.Drawing.Size(140, 21)}
        Me.Label7 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "#2 Raw Mid Value(mA)"}
        Me.txtRawMidValue2 = New TextBox With {.Location = New Point(170, 126), .Size = New System.Drawing.Size(140, 21)}
        Me.Label30 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "#3 Raw Max Value(mA)"}
        Me.txtRawMaxValue2 = New TextBox With {.Location = New Point(170, 152), .Size = New System.Drawing.Size(140, 21)}
        Me.TabPage3 = New TabPage With {.Location = New Point(4, 22), .Size = New System.Drawing.Size(712, 414), .Text = "Current Output C"}
        Me.Label18 = New Label With {.AutoSize = True, .Location = New Point(8, 13), .Text = "Source"}
        Me.cbxSourceID3 = New ComboBox With {.Location = New Point(148, 10), .Size = New System.Drawing.Size(160, 21)}
        Me.Label20 = New Label With {.AutoSize = True, .Location = New Point(8, 39), .Text = "Measurement"}
        Me.cbxMeasurementID3 = New ComboBox With {.Location = New Point(148, 36), .Size = New System.Drawing.Size(160, 21)}
        Me.Label68 = New Label With {.AutoSize = True, .Location = New Point(8, 65), .Text = "Output Type"}
        Me.txtOutputType3 = New TextBox With {.Location = New Point(148, 62), .Size = New System.Drawing.Size(160, 21)}
        Me.cboOutputType3 = New ComboBox With {.Location = New Point(314, 62), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label45 = New Label With {.AutoSize = True, .Location = New Point(8, 91), .Text = "Engineering Unit(EU)"}
        Me.txtEU3 = New TextBox With {.Location = New Point(148, 88), .Size = New System.Drawing.Size(160, 21)}
        Me.cboEU3 = New ComboBox With {.Location = New Point(314, 88), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label23 = New Label With {.AutoSize = True, .Location = New Point(8, 117), .Text = "Minimum mA"}
        Me.txtMinCurrent3 = New TextBox With {.Location = New Point(148, 114), .Size = New System.Drawing.Size(160, 21)}
        Me.Label42 = New Label With {.AutoSize = True, .Location = New Point(8, 143), .Text = "Maximum mA"}
        Me.txtMaxCurrent3 = New TextBox With {.Location = New Point(148, 140), .Size = New System.Drawing.Size(160, 21)}
        Me.Label27 = New Label With {.AutoSize = True, .Location = New Point(8, 169), .Text = "Min Value@Min mA"}
        Me.txtMinValue3 = New TextBox With {.Location = New Point(148, 166), .Size = New System.Drawing.Size(160, 21)}
        Me.Label25 = New Label With {.AutoSize = True, .Location = New Point(8, 195), .Text = "Max Value@Max mA"}
        Me.txtMaxValue3 = New TextBox With {.Location = New Point(148, 192), .Size = New System.Drawing.Size(160, 21)}
        Me.Label44 = New Label With {.AutoSize = True, .Location = New Point(8, 221), .Text = "Output Mode"}
        Me.cbxManual3 = New ComboBox With {.Location = New Point(148, 218), .Size = New System.Drawing.Size(160, 21)}
        Me.lblPresentValue3 = New Label With {.AutoSize = True, .Location = New Point(8, 247), .Text = "Present Value"}
        Me.txtManualValue3 = New TextBox With {.Location = New Point(148, 244), .Size = New System.Drawing.Size(160, 21)}
        Me.Label51 = New Label With {.AutoSize = True, .Location = New Point(8, 273), .Text = "Alarm Action"}
        Me.cbxAlarmAction3 = New ComboBox With {.Location = New Point(148, 270), .Size = New System.Drawing.Size(160, 21)}
        Me.Label12 = New Label With {.AutoSize = True, .Location = New Point(8, 299), .Text = "Mode"}
        Me.cbxMode3 = New ComboBox With {.Location = New Point(148, 296), .Size = New System.Drawing.Size(160, 21)}
        Me.Label40 = New Label With {.AutoSize = True, .Location = New Point(8, 325), .Text = "HART ID"}
        Me.txtHARTID = New TextBox With {.Location = New Point(148, 322), .Size = New System.Drawing.Size(160, 21)}
        Me.Label136 = New Label With {.AutoSize = True, .Location = New Point(8, 351), .Text = "Flow Time Unit", .Visible = False}
        Me.cbxFlowTimeUnit3 = New ComboBox With {.Location = New Point(148, 348), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.txtFlowTimeUnit3 = New TextBox With {.Location = New Point(314, 348), .Size = New System.Drawing.Size(160, 21), .Visible = False}
        Me.Label22 = New Label With {.AutoSize = True, .Location = New Point(370, 13), .Text = "Status"}
        Me.txtStatus3 = New TextBox With {.Location = New Point(500, 10), .Size = New System.Drawing.Size(200, 21)}
        Me.Label26 = New Label With {.AutoSize = True, .Location = New Point(370, 39), .Text = "Live Value(EU)"}
        Me.txtLiveValue3 = New TextBox With {.Location = New Point(500, 36), .Size = New System.Drawing.Size(150, 21)}
        Me.Label24 = New Label With {.AutoSize = True, .Location = New Point(370, 65), .Text = "Output Current(mA)"}
        Me.txtCurrentValue3 = New TextBox With {.Location = New Point(500, 62), .Size = New System.Drawing.Size(150, 21)}
        Me.Label47 = New Label With {.AutoSize = True, .Location = New Point(370, 91), .Text = "Required Output mA"}
        Me.txtRequireOutmA3 = New TextBox With {.Location = New Point(500, 88), .Size = New System.Drawing.Size(150, 21)}
        Me.Label21 = New Label With {.AutoSize = True, .Location = New Point(370, 117), .Text = "In Calibration"}
        Me.cboInCalibration3 = New ComboBox With {.Location = New Point(500, 114), .Size = New System.Drawing.Size(150, 21)}
        Me.Label82 = New Label With {.AutoSize = True, .Location = New Point(370, 143), .Text = "Calibration Point"}
        Me.cbxCALPoint3 = New ComboBox With {.Location = New Point(500, 140), .Size = New System.Drawing.Size(150, 21)}
        Me.GroupBox3 = New GroupBox With {.Location = New Point(370, 172), .Size = New System.Drawing.Size(330, 186), .Text = "Calibration Point"}
        Me.Label67 = New Label With {.AutoSize = True, .Location = New Point(10, 25), .Text = "#1 EU Min Value"}
        Me.txtEUMinValue3 = New TextBox With {.Location = New Point(170, 22), .Size = New System.Drawing.Size(140, 21)}
        Me.Label66 = New Label With {.AutoSize = True, .Location = New Point(10, 51), .Text = "#2 EU Mid Value"}
        Me.txtEUMidValue3 = New TextBox With {.Location = New Point(170, 48), .Size = New System.Drawing.Size(140, 21)}
        Me.Label33 = New Label With {.AutoSize = True, .Location = New Point(10, 77), .Text = "#3 EU Max Value"}
        Me.txtEUMaxValue3 = New TextBox With {.Location = New Point(170, 74), .Size = New System.Drawing.Size(140, 21)}
        Me.Label32 = New Label With {.AutoSize = True, .Location = New Point(10, 103), .Text = "#1 Raw Min Value(mA)"}
        Me.txtRawMinValue3 = New TextBox With {.Location = New Point(170, 100), .Size = New System.Drawing.Size(140, 21)}
        Me.Label31 = New Label With {.AutoSize = True, .Location = New Point(10, 129), .Text = "#2 Raw Mid Value(mA)"}
        Me.txtRawMidValue3 = New TextBox With {.Location = New Point(170, 126), .Size = New System.Drawing.Size(140, 21)}
        Me.Label19 = New Label With {.AutoSize = True, .Location = New Point(10, 155), .Text = "#3 Raw Max Value(mA)"}
        Me.txtRawMaxValue3 = New TextBox With {.Location = New Point(170, 152), .Size = New System.Drawing.Size(140, 21)}
        Me.cbxMeasurementType1 = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.cbxMeasurementType2 = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.cbxMeasurementType3 = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.cbxMeasurementType4 = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.cbxDensityUnit = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.cbxDetectorLengthUnit = New ComboBox With {.Location = New Point(10, 450), .Size = New System.Drawing.Size(150, 21), .Visible = False}
        Me.btnRefreshAO = New Button With {.Location = New Point(380, 450), .Size = New System.Drawing.Size(105, 28), .Text = "&Refresh"}
        Me.btnSubmitAO = New Button With {.Location = New Point(495, 450), .Size = New System.Drawing.Size(105, 28), .Text = "&Submit", .Enabled = False}
        Me.btnCancel = New Button With {.Location = New Point(610, 450), .Size = New System.Drawing.Size(105, 28), .Text = "&Cancel"}
        Me.cbxSourceID1.Items.AddRange(New Object() {"None", "Application #1", "Application #2", "Application #3", "Application #4"})
        Me.cbxMeasurementID1.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cboOutputType1.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density", "Other"})
        Me.cboEU1.Items.AddRange(New Object() {"Not Used"})
        Me.cbxManual1.Items.AddRange(New Object() {"Live", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxAlarmAction1.Items.AddRange(New Object() {"Do nothing", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxMode1.Items.AddRange(New Object() {"0", "1"})
        Me.cbxFlowTimeUnit1.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cboInCalibration1.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cbxCALPoint1.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxSourceID2.Items.AddRange(New Object() {"None", "Application #1", "Application #2", "Application #3", "Application #4"})
        Me.cbxMeasurementID2.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cboOutputType2.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density", "Other"})
        Me.cboEU2.Items.AddRange(New Object() {"Not Used"})
        Me.cbxManual2.Items.AddRange(New Object() {"Live", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxAlarmAction2.Items.AddRange(New Object() {"Do nothing", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxFlowTimeUnit2.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cboInCalibration2.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cbxCALPoint2.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxSourceID3.Items.AddRange(New Object() {"None", "Application #1", "Application #2", "Application #3", "Application #4"})
        Me.cbxMeasurementID3.Items.AddRange(New Object() {"None", "Measurement #1", "Measurement #2", "Measurement #3", "Measurement #4"})
        Me.cboOutputType3.Items.AddRange(New Object() {"Not Used", "Temperature", "Pressure", "Flow", "Density", "Other"})
        Me.cboEU3.Items.AddRange(New Object() {"Not Used"})
        Me.cbxManual3.Items.AddRange(New Object() {"Live", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxAlarmAction3.Items.AddRange(New Object() {"Do nothing", "Hold at Fault Low", "Hold at Fault High", "Hold at Maximum", "Hold at Minimum", "Hold at Hold Value"})
        Me.cbxMode3.Items.AddRange(New Object() {"0", "1"})
        Me.cbxFlowTimeUnit3.Items.AddRange(New Object() {"seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Year"})
        Me.cboInCalibration3.Items.AddRange(New Object() {"Normal", "Calibration"})
        Me.cbxCALPoint3.Items.AddRange(New Object() {"2 Point CAL", "3 Point CAL"})
        Me.cbxMeasurementType1.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType2.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType3.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxMeasurementType4.Items.AddRange(New Object() {"Interface", "Point Density", "Rag Layer Top Elevation", "Rag Layer Bottom Elvation", "Rag Layer Center Elevation", "Rag Layer Thickness", "Not Used"})
        Me.cbxDensityUnit.Items.AddRange(New Object() {"g/cc", "lb/US gal", "lb/UK gal", "lb/cu ft", "ston/cu yd", "lton/cu yd", "g/l", "oz/cu in", "lb/cu in", "g/cu in", "lb/cu yd", "kg/cu m", "deg API", "deg Baum lt", "deg Baum hv", "deg Twaddle"})
        Me.cbxDetectorLengthUnit.Items.AddRange(New Object() {"in", "ft", "mm", "cm", "m"})
        Me.SuspendLayout()
        Me.TabPage1.Controls.AddRange(New Control() {Me.Label1, Me.cbxSourceID1, Me.Label2, Me.cbxMeasurementID1, Me.Label58, Me.txtOutputType1, Me.cboOutputType1, Me.Label34, Me.txtEU1, Me.cboEU1, Me.Label63, Me.txtMinCurrent1, Me.Label62, Me.txtMaxCurrent1, Me.Label61, Me.txtMinValue1, Me.Label56, Me.txtMaxValue1, Me.Label54, Me.cbxManual1, Me.lblPresentValue1, Me.txtManualValue1, Me.Label57, Me.cbxAlarmAction1, Me.Label65, Me.cbxMode1, Me.Label134, Me.cbxFlowTimeUnit1, Me.txtFlowTimeUnit1, Me.Label53, Me.txtStatus1, Me.Label60, Me.txtLiveValue1, Me.Label55, Me.txtCurrentValue1, Me.Label17, Me.txtRequireOutmA1, Me.Label50, Me.cboInCalibration1, Me.Label109, Me.cbxCALPoint1, Me.GroupBox1})
        Me.TabPage2.Controls.AddRange(New Control() {Me.Label14, Me.cbxSourceID2, Me.Label15, Me.cbxMeasurementID2, Me.Label59, Me.txtOutputType2, Me.cboOutputType2, Me.Label13, Me.txtEU2, Me.cboEU2, Me.Label39, Me.txtMinCurrent2, Me.Label38, Me.txtMaxCurrent2, Me.Label37, Me.txtMinValue2, Me.Label35, Me.txtMaxValue2, Me.Label41, Me.cbxManual2, Me.lblPresentValue2, Me.txtManualValue2, Me.Label52, Me.cbxAlarmAction2, Me.Label135, Me.cbxFlowTimeUnit2, Me.txtFlowTimeUnit2, Me.Label28, Me.txtStatus2, Me.Label36, Me.txtLiveValue2, Me.Label29, Me.txtCurrentValue2, Me.Label46, Me.txtRequireOutmA2, Me.Label16, Me.cboInCalibration2, Me.Label83, Me.cbxCALPoint2, Me.GroupBox2})
        Me.TabPage3.Controls.AddRange(New Control() {Me.Label18, Me.cbxSourceID3, Me.Label20, Me.cbxMeasurementID3, Me.Label68, Me.txtOutputType3, Me.cboOutputType3, Me.Label45, Me.txtEU3, Me.cboEU3, Me.Label23, Me.txtMinCurrent3, Me.Label42, Me.txtMaxCurrent3, Me.Label27, Me.txtMinValue3, Me.Label25, Me.txtMaxValue3, Me.Label44, Me.cbxManual3, Me.lblPresentValue3, Me.txtManualValue3, Me.Label51, Me.cbxAlarmAction3, Me.Label12, Me.cbxMode3, Me.Label40, Me.txtHARTID, Me.Label136, Me.cbxFlowTimeUnit3, Me.txtFlowTimeUnit3, Me.Label22, Me.txtStatus3, Me.Label26, Me.txtLiveValue3, Me.Label24, Me.txtCurrentValue3, Me.Label47, Me.txtRequireOutmA3, Me.Label21, Me.cboInCalibration3, Me.Label82, Me.cbxCALPoint3, Me.GroupBox3})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label49, Me.txtEUMinValue1, Me.Label48, Me.txtEUMidValue1, Me.Label6, Me.txtEUMaxValue1, Me.Label5, Me.txtRawMinValue1, Me.Label4, Me.txtRawMidValue1, Me.Label3, Me.txtRawMaxValue1})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label11, Me.txtEUMinValue2, Me.Label10, Me.txtEUMidValue2, Me.Label9, Me.txtEUMaxValue2, Me.Label8, Me.txtRawMinValue2, Me.Label7, Me.txtRawMidValue2, Me.Label30, Me.txtRawMaxValue2})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label67, Me.txtEUMinValue3, Me.Label66, Me.txtEUMidValue3, Me.Label33, Me.txtEUMaxValue3, Me.Label32, Me.txtRawMinValue3, Me.Label31, Me.txtRawMidValue3, Me.Label19, Me.txtRawMaxValue3})
        Me.TabControl1.Controls.AddRange(New Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.cbxMeasurementType1, Me.cbxMeasurementType2, Me.cbxMeasurementType3, Me.cbxMeasurementType4, Me.cbxDensityUnit, Me.cbxDetectorLengthUnit, Me.btnRefreshAO, Me.btnSubmitAO, Me.btnCancel})
        Me.ClientSize = New System.Drawing.Size(726, 486)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAO"
        Me.Text = "Current Output"
        Me.ResumeLayout(False)
    End Sub
End Class
