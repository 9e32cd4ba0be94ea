' Saves the settings of the wizard page named by mStr to a config file the user picks. After the
' dialog is accepted, the page's template INI is copied to the chosen path and loaded into the
' form-level Nini source. A section named by mStrDet is found or created, and the page's keys are
' set from the form's controls. For Standardization when online, and for the NITUSPRO calibration,
' values instead come from MDINGN.ModbusRead, whose results the code takes from the shared value
' structures right after each call. Errors are governed by On Error Resume Next, and the file is
' written once at the end, only if Err is still clear.
Imports System.Threading
Imports Nini.Config

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save in one pass. FileCopy has already put the template on disk before any
    ''' key is set, so any early Exit Sub below leaves the chosen file holding only the template's
    ''' contents, with none of the page's values.
    ''' </summary>
    Private Sub btnSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click

        Dim myFile As New SaveFileDialog
        Dim section As IConfig
        ' Holds the two parts of a block section name after it is split on 'T' in the calibration
        ' upload.
        Dim tempIntArray As String()
        Dim tempStr As String
        ' A Byte, so the block loop can count positions only up to 255.
        Dim myIndex As Byte
        Dim myFirst As Integer
        Dim mySecond As Integer
        Dim myTotal As Integer
        ' Counts failed Modbus reads within one read loop; each loop gives up on the third
        ' failure.
        Dim myRetry As Byte

        ' With Resume Next, a statement that raises an error is skipped and the next one runs. A
        ' failure can therefore leave keys unset without stopping the rest, and Err.Number is only
        ' checked at the end to decide whether to save.
        On Error Resume Next

        With myFile
            ' For example, with mStrDet "Det2" and mStr "Level Setup", the title reads "Save Det2
            ' Level Setup CFG File As".
            .Title = "Save " & mStrDet & " " & mStr & " CFG File As"
            ' Density Setup and General Setup share the DEN extension. A page name not listed here
            ' leaves DefaultExt and Filter unset.
            Select Case mStr
                Case "Density Setup", "General Setup"
                    .DefaultExt = "DEN"
                    .Filter = "CFG File (*.DEN)|*.DEN"
                Case "Level Setup"
                    .DefaultExt = "Lev"
                    .Filter = "CFG File (*.Lev)|*.Lev"
                Case "Temp Compensation"
                    .DefaultExt = "TMP"
                    .Filter = "CFG File (*.TMP)|*.TMP"
                Case "Gauge Calibration"
                    .DefaultExt = "CAL"
                    .Filter = "CFG File (*.CAL)|*.CAL"
                Case "Standardization"
                    .DefaultExt = "STD"
                    .Filter = "CFG File (*.STD)|*.STD"
                Case "Measurement Setup"
                    .DefaultExt = "MEA"
                    .Filter = "CFG File (*.MEA)|*.MEA"
            End Select
            ' The same App_Path() & "CFG\" folder is used after saving to shorten the name shown
            ' in txtFileName.
            .InitialDirectory = App_Path() & "CFG\"
            ' The dialog asks before an existing file is chosen; FileCopy then puts the template
            ' at that path.
            .OverwritePrompt = True

            If .ShowDialog() = DialogResult.OK Then

                ' Every page follows the same order: copy its template, load the copy into source,
                ' get the detector section, then Set keys. Anything a page does not Set stays as
                ' the template wrote it, except in a section rebuilt from Det1, which holds only
                ' the keys Set here.
                Select Case mStr
                    Case "Density Setup", "General Setup"
                        ' The application type chooses both the template and the set of controls,
                        ' so the two branches write different key layouts into files with the same
                        ' DEN extension.
                        If gApplication(gApp - 1) <> NITUSPRO Then

                            FileCopy(App_Path() & "Wizard_DensitySetup.ini", myFile.FileName)

                            ' source is a form-level field, so this replaces whatever config was
                            ' open before, and the Save at the end writes this copy.
                            source = New IniConfigSource(myFile.FileName)
                            section = source.Configs(mStrDet)
                            ' When the template has no section named mStrDet, its Det1 section is
                            ' dropped and an empty one named mStrDet is added. For example, with
                            ' mStrDet "Det3" and a template holding only Det1, the saved file has
                            ' a Det3 section and no Det1. The new section starts without Det1's
                            ' keys. The same fallback is used on every page below.
                            If section Is Nothing Then
                                section = source.Configs("Det1")
                                source.Configs.Remove(section)
                                section = source.AddConfig(mStrDet)
                            End If

                            ' The list position is stored, not the item text, so a file stays
                            ' meaningful only while each list keeps its item order. A list with
                            ' nothing selected writes -1.
                            section.Set("Int1", cbxSourceHead.SelectedIndex)                            'Integer1 
                            section.Set("Int2", cbxisotope.SelectedIndex)                    'Integer2 
                            section.Set("Int3", cbxStructureUnit.SelectedIndex)                   'Integer3
                            section.Set("Int4", cbxMaterialType.SelectedIndex)                    'Integer4 
                            section.Set("Int5", cbxDensityUnit.SelectedIndex)                 'Integer5 
                            section.Set("Int6", cbxPrimary.SelectedIndex)                    'Integer6  
                            section.Set("Int7", cbxSolType.SelectedIndex)                  'Integer7  
                            section.Set("Int8", cbxDensityType.SelectedIndex)                   'Integer8  
                            section.Set("Int9", cbxOilfieldUnit.SelectedIndex)                    'Integer9  

                            ' Text boxes are stored exactly as typed. Nothing here checks that the
                            ' text parses as a number, and an empty box writes an empty value.
                            section.Set("Float1", txtCarrierGravity.Text)                    'Float1   
                            section.Set("Float2", txtSolidGravity.Text)                    'Float2 
                            section.Set("Float3", txtCarrierMAC.Text)                    'Float3  
                            section.Set("Float4", txtSolidMAC.Text)                    'Float4   
                            section.Set("Float5", txtPipeID.Text)                    'Float5  
                            section.Set("Float6", txtSolPolyA.Text)                    'Float6  
                            section.Set("Float7", txtSolPolyB.Text)                    'Float7   
                            section.Set("Float8", txtSolPolyC.Text)                    'Float8  
                            section.Set("Float9", txtSolPolyD.Text)                    'Float9 

                        Else

                            FileCopy(App_Path() & "Wizard_DensitySetupNP.ini", myFile.FileName)

                            source = New IniConfigSource(myFile.FileName)
                            section = source.Configs(mStrDet)
                            If section Is Nothing Then
                                section = source.Configs("Det1")
                                source.Configs.Remove(section)
                                section = source.AddConfig(mStrDet)
                            End If

                            ' This branch fills Int1 to Int16 and Float1 to Float21 from a
                            ' different set of controls. Int11 to Int13 and Int16 come from text
                            ' boxes, so those integer keys hold raw text.
                            section.Set("Int1", cbxNumberofDetector.SelectedIndex)                            'Integer1 
                            section.Set("Int2", cbxSourceType.SelectedIndex)                    'Integer2 
                            section.Set("Int3", cbxCorrectionMethod.SelectedIndex)                   'Integer3
                            section.Set("Int4", cbxOriention.SelectedIndex)                    'Integer4 
                            section.Set("Int5", cbxDetectorLength.SelectedIndex)                 'Integer5 
                            section.Set("Int6", cbxDetectorLengthUnit.SelectedIndex)                    'Integer6  
                            section.Set("Int7", cbxReconstructionMethod.SelectedIndex)                  'Integer7  
                            section.Set("Int8", cbxDensityUnitNP.SelectedIndex)                   'Integer8  
                            section.Set("Int9", cbxBinSize.SelectedIndex)                    'Integer9  
                            section.Set("Int10", cbxProjectPolyOrder.SelectedIndex)                   'Integer10 
                            section.Set("Int11", txtAMPLowThreshold0.Text)                    'Integer11 
                            section.Set("Int12", txtAMPHighThreshold0.Text)                    'Integer12 
                            section.Set("Int13", txtAMPSumThreshold0.Text)                    'Integer13 
                            section.Set("Int14", cbxBFPartMode.SelectedIndex)                     'Integer14 
                            section.Set("Int15", cbxBFSCALMode.SelectedIndex)                     'Integer15  
                            section.Set("Int16", txtNumberBFP.Text)                    'Integer16  

                            section.Set("Float1", txtStartPosition.Text)                    'Float1   
                            section.Set("Float2", txtSourceElevation.Text)                    'Float2 
                            section.Set("Float3", txtResistanceRatio0.Text)                    'Float3  
                            section.Set("Float4", txtVesselOuterDiameter.Text)                    'Float4   
                            section.Set("Float5", txtVesselWallThickness.Text)                    'Float5  
                            section.Set("Float6", txtInsulationThickness.Text)                    'Float6  
                            section.Set("Float7", txtTouchAngle.Text)                    'Float7   
                            section.Set("Float8", txtTouchPosition.Text)                    'Float8  
                            section.Set("Float9", txtSampleTime.Text)                    'Float9 
                            ' Float10 to Float19 take txtDetectorCoeffa0 to txtDetectorCoeffa9 in
                            ' order, so Float10 holds a0 and Float19 holds a9.
                            section.Set("Float10", txtDetectorCoeffa0.Text)                    'Float10 
                            section.Set("Float11", txtDetectorCoeffa1.Text)                    'Float11 
                            section.Set("Float12", txtDetectorCoeffa2.Text)                    'Float12  
                            section.Set("Float13", txtDetectorCoeffa3.Text)                    'Float13   
                            section.Set("Float14", txtDetectorCoeffa4.Text)                    'Float14   
                            section.Set("Float15", txtDetectorCoeffa5.Text)                    'Float15  
                            section.Set("Float16", txtDetectorCoeffa6.Text)                    'Float16  
                            section.Set("Float17", txtDetectorCoeffa7.Text)                    'Float17   
                            section.Set("Float18", txtDetectorCoeffa8.Text)                    'Float18   
                            section.Set("Float19", txtDetectorCoeffa9.Text)                    'Float19 
                            section.Set("Float20", txtBFMaxDenError.Text)                   'Float20 
                            section.Set("Float21", txtBFMAXSCalLen.Text)                    'Float21    

                        End If

                    Case "Level Setup"

                        FileCopy(App_Path() & "Wizard_LevelSetup.ini", myFile.FileName)

                        source = New IniConfigSource(myFile.FileName)
                        section = source.Configs(mStrDet)
                        If section Is Nothing Then
                            section = source.Configs("Det1")
                            source.Configs.Remove(section)
                            section = source.AddConfig(mStrDet)
                        End If

                        section.Set("Int1", cbxSourceHead.SelectedIndex)                            'Integer1 
                        section.Set("Int2", cbxisotope.SelectedIndex)                    'Integer2 
                        ' Int7 to Int9 are the unit lists that pair with the three length boxes in
                        ' Float1 to Float3, in the same order.
                        section.Set("Int3", cbxLevelUnit.SelectedIndex)                   'Integer3
                        section.Set("Int4", cbxLevelType.SelectedIndex)                    'Integer4 
                        section.Set("Int5", cbxVaporComp.SelectedIndex)                 'Integer5 
                        section.Set("Int6", cbxCascadeLevel.SelectedIndex)                    'Integer6  
                        section.Set("Int7", cbxDetectorLengthUnit1.SelectedIndex)                  'Integer7  
                        section.Set("Int8", cbxDetectorLengthUnit2.SelectedIndex)                   'Integer8  
                        section.Set("Int9", cbxDetectorLengthUnit3.SelectedIndex)                    'Integer9  

                        section.Set("Float1", txtDetectorLength1.Text)                    'Float1   
                        section.Set("Float2", txtDetectorLength2.Text)                    'Float2 
                        section.Set("Float3", txtDetectorLength3.Text)                    'Float3  
                        section.Set("Float4", txtMinSpan.Text)                    'Float4   
                        section.Set("Float5", txtMaxSpan.Text)                    'Float5  

                    Case "Temp Compensation"

                        FileCopy(App_Path() & "Wizard_TempComp.ini", myFile.FileName)

                        source = New IniConfigSource(myFile.FileName)
                        section = source.Configs(mStrDet)
                        If section Is Nothing Then
                            section = source.Configs("Det1")
                            source.Configs.Remove(section)
                            section = source.AddConfig(mStrDet)
                        End If

                        section.Set("Int1", cbxTempInputSourceTC.SelectedIndex)                            'Integer1 
                        ' Int2 and Int3 are the two equation selections. Float4 to Float7 hold the
                        ' four coefficients of the first equation, and Float8 to Float10 the three
                        ' of the second.
                        section.Set("Int2", cboPolyeq1.SelectedIndex)                    'Integer2 
                        section.Set("Int3", cboPolyeq2.SelectedIndex)                   'Integer3
                        section.Set("Int4", cbxTemperatureUnit.SelectedIndex)                    'Integer4 
                        section.Set("Int5", cbxUseTempComp.SelectedIndex)                 'Integer5 


                        section.Set("Float1", txtReferenceTemp.Text)                    'Float1   
                        section.Set("Float2", txtTempCoFactor.Text)                    'Float2 
                        section.Set("Float3", txtTempHoldTC.Text)                    'Float3  
                        section.Set("Float4", txtCoefAeq1.Text)                    'Float4   
                        section.Set("Float5", txtCoefBeq1.Text)                    'Float5  
                        section.Set("Float6", txtCoefCeq1.Text)                    'Float6  
                        section.Set("Float7", txtCoefDeq1.Text)                    'Float7   
                        section.Set("Float8", txtCoefAeq2.Text)                    'Float8  
                        section.Set("Float9", txtCoefBeq2.Text)                    'Float9 
                        section.Set("Float10", txtCoefCeq2.Text)                    'Float10 
                        section.Set("Float11", txtTemp4mA.Text)                    'Float11 
                        section.Set("Float12", txtTemp20mA.Text)                    'Float12  

                    Case "Standardization"

                        FileCopy(App_Path() & "Wizard_STD.ini", myFile.FileName)

                        source = New IniConfigSource(myFile.FileName)
                        section = source.Configs(mStrDet)
                        If section Is Nothing Then
                            section = source.Configs("Det1")
                            source.Configs.Remove(section)
                            section = source.AddConfig(mStrDet)
                        End If

                        ' From the form, this page sets only Int1, Int2, Float3 and Float6. Int3
                        ' to Int9, Float1, Float2 and Float4 come from the gauge below. Float5 is
                        ' never set, so it keeps the template's value.
                        section.Set("Int1", cboSTDType.SelectedIndex)                            'Integer1 
                        section.Set("Int2", txtCycleTimeSTD.Text)                    'Integer2 

                        section.Set("Float3", txtLastSTDCount.Text)                    'Float3  
                        section.Set("Float6", txtDetAVGCount.Text)

                        ' The gauge is read only when mWizardOffline is False. Offline, the keys
                        ' listed above keep whatever the template holds.
                        If mWizardOffline = False Then

                            
                            ' The wait cursor covers the sleeps and reads, which run on the form's
                            ' thread and keep the form from responding until they finish.
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                            myRetry = 0
                            errMsg = False
                            Thread.Sleep(1000)
                            ' Each loop makes at most three calls. The first failure sets myRetry
                            ' to 1, the second to 2, and the third to 3, which ends the loop with
                            ' a beep and restores the cursor.
                            Do While MDINGN.ModbusRead(2176, 7, 3, gInttype, gSwapByte) = False
                                Thread.Sleep(100)
                                myRetry += 1
                                If myRetry >= 3 Then
                                    ' errMsg is a shared flag. It is cleared before each read and
                                    ' set here when that read is abandoned.
                                    errMsg = True
                                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    ' Leaving here skips the save and both result messages, so the
                                    ' file keeps only the template copy.
                                    Exit Sub
                                End If
                            Loop

                            ' A successful read of 7 values is taken from gIntValStruc.IntVal(0)
                            ' to IntVal(6) and stored as Int3 to Int9 in that order. For example,
                            ' IntVal(0) lands in Int3 and IntVal(6) in Int9.
                            section.Set("Int3", gIntValStruc.IntVal(0))                    'Integer1 
                            section.Set("Int4", gIntValStruc.IntVal(1))                    'Integer2 
                            section.Set("Int5", gIntValStruc.IntVal(2))                   'Integer3
                            section.Set("Int6", gIntValStruc.IntVal(3))                    'Integer4 
                            section.Set("Int7", gIntValStruc.IntVal(4))                 'Integer5 
                            section.Set("Int8", gIntValStruc.IntVal(5))                    'Integer6  
                            section.Set("Int9", gIntValStruc.IntVal(6))                  'Integer7 

                            myRetry = 0
                            errMsg = False
                            Thread.Sleep(100)
                            Do While MDINGN.ModbusRead(4459, 1, 3, gRealtype, gSwapByte) = False
                                Thread.Sleep(100)
                                myRetry += 1
                                If myRetry >= 3 Then
                                    errMsg = True
                                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                            Loop
                            ' Each real read of one value is taken from gRealValStruc.RealVal(0),
                            ' and the next read overwrites that slot. So each value is stored
                            ' before the following read begins, and this order must be kept.
                            section.Set("Float4", gRealValStruc.RealVal(0))

                            myRetry = 0
                            errMsg = False
                            Thread.Sleep(100)
                            Do While MDINGN.ModbusRead(4271, 1, 3, gRealtype, gSwapByte) = False
                                Thread.Sleep(100)
                                myRetry += 1
                                If myRetry >= 3 Then
                                    errMsg = True
                                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                            Loop
                            section.Set("Float2", gRealValStruc.RealVal(0))

                            myRetry = 0
                            errMsg = False
                            Thread.Sleep(100)
                            ' The register that feeds Float1 depends on whether gApplication(gApp
                            ' - 1) equals DENSITY. That test is repeated on every pass, with the
                            ' same three-failure limit as the loops above.
                            Do While True
                                If gApplication(gApp - 1) = DENSITY Then
                                    If MDINGN.ModbusRead(4281, 1, 3, gRealtype, gSwapByte) = False Then
                                        Thread.Sleep(100)
                                        myRetry += 1
                                        If myRetry >= 3 Then
                                            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                            Me.Cursor = System.Windows.Forms.Cursors.Default
                                            Exit Sub
                                        End If
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    If MDINGN.ModbusRead(4295, 1, 3, gRealtype, gSwapByte) = False Then
                                        Thread.Sleep(100)
                                        myRetry += 1
                                        If myRetry >= 3 Then
                                            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                            Me.Cursor = System.Windows.Forms.Cursors.Default
                                            Exit Sub
                                        End If
                                    Else
                                        Exit Do
                                    End If
                                End If
                            Loop

                            section.Set("Float1", gRealValStruc.RealVal(0))                    'Float1 

                            ' The cursor is restored here on the success path; each branch that
                            ' gives up restores it before exiting.
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                        End If


                    Case "Gauge Calibration"

                        ' Outside NITUSPRO, the calibration comes entirely from the form. Int3
                        ' comes from gCALPoint rather than from a control.
                        If gApplication(gApp - 1) <> NITUSPRO Then

                            FileCopy(App_Path() & "Wizard_CAL.ini", myFile.FileName)

                            source = New IniConfigSource(myFile.FileName)
                            section = source.Configs(mStrDet)
                            If section Is Nothing Then
                                section = source.Configs("Det1")
                                source.Configs.Remove(section)
                                section = source.AddConfig(mStrDet)
                            End If

                            section.Set("Int1", cbxCALMethod.SelectedIndex)                            'Integer1 
                            section.Set("Int2", txtCycleTimeCAL.Text)                    'Integer2 
                            section.Set("Int3", gCALPoint)                   'Integer3

                            ' Float1 to Float6 hold the two calibration points, with density,
                            ' ratio and count for each. Float8 to Float27 alternate txtCALBn and
                            ' txtCALSTDRatioBn for n from 1 to 10, and Float28 to Float37 hold
                            ' txtCountB1 to txtCountB10.
                            section.Set("Float1", txtCALDensityP1.Text)                    'Float1   
                            section.Set("Float2", txtCALSTDRatioP1.Text)                    'Float2 
                            section.Set("Float3", txtCountP1.Text)                    'Float3  
                            section.Set("Float4", txtCALDensityP2.Text)                    'Float4   
                            section.Set("Float5", txtCALSTDRatioP2.Text)                    'Float5  
                            section.Set("Float6", txtCountP2.Text)                    'Float6  
                            section.Set("Float7", txtDensitySlope.Text)                    'Float7   
                            section.Set("Float8", txtCALB1.Text)                    'Float8  
                            section.Set("Float9", txtCALSTDRatioB1.Text)                    'Float9 
                            section.Set("Float10", txtCALB2.Text)                    'Float10 
                            section.Set("Float11", txtCALSTDRatioB2.Text)                    'Float11 
                            section.Set("Float12", txtCALB3.Text)                    'Float12  
                            section.Set("Float13", txtCALSTDRatioB3.Text)                    'Float13   
                            section.Set("Float14", txtCALB4.Text)                    'Float14   
                            section.Set("Float15", txtCALSTDRatioB4.Text)                    'Float15  
                            section.Set("Float16", txtCALB5.Text)                    'Float16  
                            section.Set("Float17", txtCALSTDRatioB5.Text)                    'Float17   
                            section.Set("Float18", txtCALB6.Text)                    'Float18  
                            section.Set("Float19", txtCALSTDRatioB6.Text)                    'Float19 
                            section.Set("Float20", txtCALB7.Text)                    'Float20 
                            section.Set("Float21", txtCALSTDRatioB7.Text)                    'Float21 
                            section.Set("Float22", txtCALB8.Text)                    'Float22  
                            section.Set("Float23", txtCALSTDRatioB8.Text)                    'Float23   
                            section.Set("Float24", txtCALB9.Text)                    'Float24   
                            section.Set("Float25", txtCALSTDRatioB9.Text)                    'Float25  
                            section.Set("Float26", txtCALB10.Text)                    'Float26  
                            section.Set("Float27", txtCALSTDRatioB10.Text)                    'Float27   
                            section.Set("Float28", txtCountB1.Text)                    'Float28   
                            section.Set("Float29", txtCountB2.Text)                    'Float29  
                            section.Set("Float30", txtCountB3.Text)                    'Float30  
                            section.Set("Float31", txtCountB4.Text)                    'Float31   
                            section.Set("Float32", txtCountB5.Text)                    'Float32   
                            section.Set("Float33", txtCountB6.Text)                    'Float33  
                            section.Set("Float34", txtCountB7.Text)                    'Float34  
                            section.Set("Float35", txtCountB8.Text)                    'Float35   
                            section.Set("Float36", txtCountB9.Text)                    'Float36 
                            section.Set("Float37", txtCountB10.Text)                    'Float37 


                        Else

                            ' For NITUSPRO, the calibration file is built from the gauge, not the
                            ' form: the template lists block sections, and a Modbus read fills
                            ' each one.
                            FileCopy(App_Path() & "Wizard_CALNPro.ini", myFile.FileName)
                            source = New IniConfigSource(myFile.FileName)

                            ' The detector section fallback still runs, but section is reassigned
                            ' straight after it, so no key is set in the mStrDet section on this
                            ' path.
                            section = source.Configs(mStrDet)
                            If section Is Nothing Then
                                section = source.Configs("Det1")
                                source.Configs.Remove(section)
                                section = source.AddConfig(mStrDet)
                            End If

                            On Error Resume Next

                            ' Int1 of the TotalBlock section gives how many block sections to
                            ' visit. If that section or key is missing, the failing step is
                            ' skipped and myTotal stays 0, so no block is read.
                            section = source.Configs("TotalBlock")
                            myTotal = CInt(section.Get("Int1"))
                            ' Sections are taken by their position in the collection, from 1 to
                            ' myTotal. Position 0 is not visited, and the template's section order
                            ' decides which blocks are read.
                            For myIndex = 1 To myTotal
                                section = source.Configs(myIndex)
                                tempStr = section.Name
                                ' The section name carries the read. For example, "Int100T4" loses
                                ' its "Int" prefix to give "100T4", which splits on 'T' into start
                                ' 100 and count 4. Keys Int1 to Int4 are then written into that
                                ' same section from IntVal(0) to IntVal(3).
                                If tempStr.Substring(0, 3) = "Int" Then
                                    tempStr = tempStr.Remove(0, 3)
                                    tempIntArray = tempStr.Split("T"c)
                                    myFirst = CInt(tempIntArray(0))
                                    mySecond = CInt(tempIntArray(1))
                                    If MDINGN.ModbusRead(myFirst, mySecond, 3, gUInttype, gSwapByte) = True Then
                                        ' i is a Byte, so a block can write at most 255 keys.
                                        For i As Byte = 1 To CByte(mySecond)
                                            section.Set("Int" & i, gUIntValStruc.IntVal(i - 1))
                                        Next
                                    Else
                                        ' One failed block read stops the whole upload. The cursor
                                        ' is restored, Panel1 is enabled, gErrDesc is added to
                                        ' lblComplete, and a message shows the start index and
                                        ' gFunctionCode. Blocks already filled are not saved.
                                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                        Me.Cursor = System.Windows.Forms.Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        Panel1.Enabled = True
                                        MsgBox("*** Invalid response, Modbus index = " & myFirst & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    ' DoEvents lets the form handle pending messages between
                                    ' blocks, since the upload otherwise holds the form's thread.
                                    Application.DoEvents()
                                ElseIf tempStr.Substring(0, 5) = "ULong" Then
                                    tempStr = tempStr.Remove(0, 5)
                                    tempIntArray = tempStr.Split("T"c)
                                    myFirst = CInt(tempIntArray(0))
                                    mySecond = CInt(tempIntArray(1))
                                    If MDINGN.ModbusRead(myFirst, mySecond, 3, gULongType, gSwapByte) = True Then
                                        For i As Byte = 1 To CByte(mySecond)
                                            section.Set("ULong" & i, gUnsignLongValStruc.LongVal(i - 1))
                                        Next
                                    Else
                                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                        Me.Cursor = System.Windows.Forms.Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        Panel1.Enabled = True
                                        MsgBox("*** Invalid response, Modbus index = " & myFirst & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    Application.DoEvents()
                                Else
                                    ' Any other name is treated as a five-character prefix
                                    ' followed by start, 'T' and count. Its values are read as
                                    ' reals and written as Float1 up to the count.
                                    tempStr = tempStr.Remove(0, 5)
                                    tempIntArray = tempStr.Split("T"c)
                                    myFirst = CInt(tempIntArray(0))
                                    mySecond = CInt(tempIntArray(1))
                                    If MDINGN.ModbusRead(myFirst, mySecond, 3, gRealtype, gSwapByte) = True Then
                                        For i As Byte = 1 To CByte(mySecond)
                                            section.Set("Float" & i, gRealValStruc.RealVal(i - 1))
                                        Next
                                    Else
                                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                        Me.Cursor = System.Windows.Forms.Cursors.Default
                                        lblComplete.Text = "Upload from Gauge was terminated ..." & gErrDesc
                                        Panel1.Enabled = True
                                        MsgBox("*** Invalid response, Modbus index = " & myFirst & ", Function Code = " & gFunctionCode & " ***")
                                        Exit Sub
                                    End If
                                    Application.DoEvents()
                                End If
                            Next

                        End If

                    Case "Measurement Setup"

                        ' Measurement Setup always uses the NP template, whatever gApplication
                        ' holds.
                        FileCopy(App_Path() & "Wizard_MeasurementSetupNP.ini", myFile.FileName)

                        source = New IniConfigSource(myFile.FileName)
                        section = source.Configs(mStrDet)
                        If section Is Nothing Then
                            section = source.Configs("Det1")
                            source.Configs.Remove(section)
                            section = source.AddConfig(mStrDet)
                        End If

                        ' The four measurement channels are written in parallel groups: type in
                        ' Int1 to Int4, decimal places in Int5 to Int8 as raw text,
                        ' elevation-based type in Int9 to Int12, and per-channel values in Float3
                        ' to Float6 and Float7 to Float10.
                        section.Set("Int1", cbxMeasurementType1.SelectedIndex)                            'Integer1 
                        section.Set("Int2", cbxMeasurementType2.SelectedIndex)
                        section.Set("Int3", cbxMeasurementType3.SelectedIndex)
                        section.Set("Int4", cbxMeasurementType4.SelectedIndex)
                        section.Set("Int5", txtDecimalPlace1.Text)
                        section.Set("Int6", txtDecimalPlace2.Text)
                        section.Set("Int7", txtDecimalPlace3.Text)
                        section.Set("Int8", txtDecimalPlace4.Text)

                        section.Set("Int9", cbxElevationBasedType1.SelectedIndex)                            'Integer9
                        section.Set("Int10", cbxElevationBasedType2.SelectedIndex)                            'Integer10    
                        section.Set("Int11", cbxElevationBasedType3.SelectedIndex)                            'Integer11    
                        section.Set("Int12", cbxElevationBasedType4.SelectedIndex)                            'Integer12    

                        section.Set("Float1", txtMinRagLayerDensityNP.Text)
                        section.Set("Float2", txtMaxRagLayerDensityNP.Text)

                        section.Set("Float3", txtDBCPElevation1.Text)
                        section.Set("Float4", txtDBCPElevation2.Text)
                        section.Set("Float5", txtDBCPElevation3.Text)
                        section.Set("Float6", txtDBCPElevation4.Text)

                        section.Set("Float7", txtEBCPDensity1.Text)
                        section.Set("Float8", txtEBCPDensity2.Text)
                        section.Set("Float9", txtEBCPDensity3.Text)
                        section.Set("Float10", txtEBCPDensity4.Text)

                End Select
                ' The only write to disk for every page. It runs only when no read loop or block
                ' upload has exited early and no earlier step has raised an error.
                If Err.Number = 0 Then source.Save()

                ' Err can hold an error from any earlier skipped step, not only from Save, and its
                ' description is shown alongside the file name.
                If Err.Number <> 0 Then
                    MsgBox(myFile.FileName & " could not be saved: " & Err.Description)
                Else
                    ' Reached only when no error is recorded. The read loops and the block upload
                    ' that give up never get this far.
                    MsgBox(myFile.FileName & " has Saved")
                    tempStr = App_Path() & "CFG\"
                    ' This shows the saved name relative to the CFG folder by removing as many leading
                    ' characters as the folder path has. For example, with a folder path of
                    ' "C:\App\CFG\" (11 characters), "C:\App\CFG\a.DEN" becomes "a.DEN". A file
                    ' saved outside that folder is shown with its full path.
                    If myFile.FileName.StartsWith(tempStr, StringComparison.OrdinalIgnoreCase) Then
                        txtFileName.Text = myFile.FileName.Remove(0, tempStr.Length)
                    Else
                        txtFileName.Text = myFile.FileName
                    End If
                End If

            End If

        End With
        
        ' Releases the dialog after it is cancelled or after the save attempt and its message.
        myFile.Dispose()


    End Sub


End Class
