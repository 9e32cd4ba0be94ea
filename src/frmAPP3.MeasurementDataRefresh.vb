' Reads measurement values, unit selections, hold settings and a status word from the instrument
' through MDINGN.ModbusRead, shows them on the form, and writes the hold settings back through
' MDINGN.ModbusWrite. Each read fills a shared buffer (gIntValStruc, gRealValStruc or
' gUnsignLongValStruc), and the code copies the values out straight away, before the next read
' refills it. RefreshOneA loads the configuration and derives unit labels, which it stores in the
' gM*type1(2), gM*Unit1(2) and gMeasurementUnit*(2) globals. RefreshOne1 runs on each Timer3 tick
' and updates only the values, the history log and the high-voltage flag. A failed read beeps,
' restores the cursor and abandons the rest of that refresh.
Imports System
Imports System.IO.Ports
Imports System.Threading
Partial Public Class frmAPP3
    Inherits System.Windows.Forms.Form

#Region " RefreshOneA "

    ''' <summary>
    ''' Reads in a fixed order: input selections and unit indices, primary type, decimal places, the
    ''' four values, density unit, then the status word. The decimal places must come before the
    ''' values because ShowDecimal needs them. Under On Error Resume Next, a runtime error such as
    ''' an out-of-range SelectedIndex is skipped and the next statement runs. A read that returns
    ''' False exits the routine.
    ''' </summary>
    Private Sub RefreshOneA()
        On Error Resume Next
        ReadAdditionalMeas()
        Me.Cursor = Cursors.WaitCursor
        Threading.Thread.Sleep(10)


        ' Each integer starting at 2121 is used directly as a SelectedIndex, so the item order in
        ' every combo box must match the device's numbering.
        If MDINGN.ModbusRead(2121, 14, 3, gInttype, gSwapByte) Then
            cbxDensityInput.SelectedIndex = gIntValStruc.IntVal(0)
            cbxTempInput.SelectedIndex = gIntValStruc.IntVal(1)
            cbxPressureInput.SelectedIndex = gIntValStruc.IntVal(2)
            cbxFlowInput.SelectedIndex = gIntValStruc.IntVal(3)
            cbxFlowVolumeUnit.SelectedIndex = gIntValStruc.IntVal(4)
            cbxFlowTimeUnit.SelectedIndex = gIntValStruc.IntVal(5)
            cbxMassVolumeUnit.SelectedIndex = gIntValStruc.IntVal(6)
            cbxMassTimeUnit.SelectedIndex = gIntValStruc.IntVal(7)
            cbxTempUnit.SelectedIndex = gIntValStruc.IntVal(8)
            cbxDensityUnitOther.SelectedIndex = gIntValStruc.IntVal(9)
            cbxPressUnit.SelectedIndex = gIntValStruc.IntVal(10)
            cbxVelocityUnit.SelectedIndex = gIntValStruc.IntVal(13)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2063, 1, 3, gInttype, gSwapByte) Then
            cbxPrimary.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' Decimal-place counts for measurements 1 to 4, in the same order as the four values read
        ' from 4021.
        Dim pDPT1, pDPT2, pDPT3, pDPT4 As Integer

        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
            pDPT1 = gIntValStruc.IntVal(0)
            pDPT2 = gIntValStruc.IntVal(1)
            pDPT3 = gIntValStruc.IntVal(2)
            pDPT4 = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' ShowDecimal rounds each value to its decimal places; with pDPT1 = 2 and a value of
        ' 12.3456, txtMea1ValueA shows "12.35".
        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), pDPT1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), pDPT2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), pDPT3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), pDPT4)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(2061, 1, 3, gInttype, gSwapByte) Then
            cbxDensityUnit.SelectedIndex = gIntValStruc.IntVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' Bit 10 of the status word is tested, and 2 ^ 10 is 1024. A word of 1028 gives 1024
        ' (nonzero, stable); a word of 4 gives 0 (not stable). The result is also kept in the
        ' global gHVStable.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
            If gUnsignLongValStruc.LongVal(0) And 2 ^ 10 Then
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The cursor is restored here because all device reads are done; the rest only derives
        ' label text from the contents of controls.
        Me.Cursor = Cursors.Default

        ' gApp is used as a one-based index into gApplication. For a LEVEL application, the labels
        ' are copied from gMeasurementUnit1..4(2) after ReadLevelUnit(gApp, Me) runs, and none of
        ' the derivation below runs.
        If gApplication(gApp - 1) = LEVEL Then
            ReadLevelUnit(gApp, Me)
            lblUnit1A.Text = gMeasurementUnit1(2)
            lblUnit2A.Text = gMeasurementUnit2(2)
            lblUnit3A.Text = gMeasurementUnit3(2)
            lblUnit4A.Text = gMeasurementUnit4(2)
            Exit Sub
        End If

        Dim bIsTrue As Boolean

        ' When the density unit box is enabled, measurement 1 takes the density unit. Otherwise
        ' the label starts as the primary type's text and is replaced by a rate for volume or mass
        ' types. For example, with the volume and time boxes showing m3 and h, a primary type
        ' containing "Volume" yields "m3/h".
        If cbxDensityUnit.Enabled = True Then
            lblUnit1A.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1A.Text
        Else
            lblUnit1A.Text = cbxPrimary.Text
            bIsTrue = cbxPrimary.Text Like "*Volume*"
            If bIsTrue = True Then
                lblUnit1A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            ' This check runs after the volume check, so a name containing both words ends up with
            ' the mass rate.
            bIsTrue = cbxPrimary.Text Like "*Mass*"
            If bIsTrue = True Then
                lblUnit1A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1A.Text
        End If
        ' Stored after both branches, so gMeasurementUnit1(2) always holds the label text derived
        ' above.
        gMeasurementUnit1(2) = lblUnit1A.Text

        ' Measurements 2 to 4 follow the same pattern with three differences: cbxDensityUnitOther
        ' supplies the density unit, names containing "Situ" are also treated as volume rates, and
        ' the checks run in order so the last match wins. That order is volume or Situ, mass,
        ' exact "Bulk Solids Flow", then Temperature and Velocity, which take the temperature and
        ' velocity units.
        If cbxDensityUnit2.Enabled = True Then
            lblUnit2A.Text = cbxDensityUnitOther.Text
            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = lblUnit2A.Text
        Else
            lblUnit2A.Text = cbxMeasurement2.Text
            bIsTrue = cbxMeasurement2.Text Like "*Volume*" Or cbxMeasurement2.Text Like "*Situ*"
            If bIsTrue = True Then
                lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            bIsTrue = cbxMeasurement2.Text Like "*Mass*"
            If bIsTrue = True Then
                lblUnit2A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If
            ' Like with no wildcard characters matches only the whole string "Bulk Solids Flow",
            ' not names that merely contain it.
            bIsTrue = cbxMeasurement2.Text Like "Bulk Solids Flow"
            If bIsTrue = True Then
                lblUnit2A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            If cbxMeasurement2.Text = "Temperature" Then
                lblUnit2A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement2.Text = "Velocity" Then
                lblUnit2A.Text = cbxVelocityUnit.Text
            End If
            gM2type1(2) = cbxMeasurement2.Text
            gM2Unit1(2) = lblUnit2A.Text
        End If
        gMeasurementUnit2(2) = lblUnit2A.Text

        ' Same rules as measurement 2, driven by cbxDensityUnit3 and cbxMeasurement3.
        If cbxDensityUnit3.Enabled = True Then
            lblUnit3A.Text = cbxDensityUnitOther.Text
            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = lblUnit3A.Text
        Else
            lblUnit3A.Text = cbxMeasurement3.Text
            bIsTrue = cbxMeasurement3.Text Like "*Volume*" Or cbxMeasurement3.Text Like "*Situ*"
            If bIsTrue = True Then
                lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            bIsTrue = cbxMeasurement3.Text Like "*Mass*"
            If bIsTrue = True Then
                lblUnit3A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If
            bIsTrue = cbxMeasurement3.Text Like "Bulk Solids Flow"
            If bIsTrue = True Then
                lblUnit3A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            If cbxMeasurement3.Text = "Temperature" Then
                lblUnit3A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement3.Text = "Velocity" Then
                lblUnit3A.Text = cbxVelocityUnit.Text
            End If
            gM3type1(2) = cbxMeasurement3.Text
            gM3Unit1(2) = lblUnit3A.Text
        End If
        gMeasurementUnit3(2) = lblUnit3A.Text

        ' Same rules as measurement 2, driven by cbxDensityUnit4 and cbxMeasurement4.
        If cbxDensityUnit4.Enabled = True Then
            lblUnit4A.Text = cbxDensityUnitOther.Text
            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = lblUnit4A.Text
        Else
            lblUnit4A.Text = cbxMeasurement4.Text
            bIsTrue = cbxMeasurement4.Text Like "*Volume*" Or cbxMeasurement4.Text Like "*Situ*"
            If bIsTrue = True Then
                lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            bIsTrue = cbxMeasurement4.Text Like "*Mass*"
            If bIsTrue = True Then
                lblUnit4A.Text = cbxMassVolumeUnit.Text & "/" & cbxMassTimeUnit.Text
            End If
            bIsTrue = cbxMeasurement4.Text Like "Bulk Solids Flow"
            If bIsTrue = True Then
                lblUnit4A.Text = cbxFlowVolumeUnit.Text & "/" & cbxFlowTimeUnit.Text
            End If
            If cbxMeasurement4.Text = "Temperature" Then
                lblUnit4A.Text = cbxTempUnit.Text
            End If
            If cbxMeasurement4.Text = "Velocity" Then
                lblUnit4A.Text = cbxVelocityUnit.Text
            End If
            gM4type1(2) = cbxMeasurement4.Text
            gM4Unit1(2) = lblUnit4A.Text
        End If
        gMeasurementUnit4(2) = lblUnit4A.Text

        ' gMeasurementUnit1(2) was already stored above, so it keeps the derived unit. This block
        ' sets the label back to that unit and resets gM1type1(2) and gM1Unit1(2).
        If cbxDensityUnit.Enabled = True Then
            lblUnit1A.Text = cbxDensityUnit.Text
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1A.Text
        Else
            lblUnit1A.Text = gMeasurementUnit1(2)
            gM1type1(2) = cbxPrimary.Text
            gM1Unit1(2) = lblUnit1A.Text
        End If
    End Sub
#End Region
#Region " ShowDecimal "

    ''' <summary>
    ''' Formats a value with 0 to 4 digits after the decimal point, rounding to that many places;
    ''' for example, 3.14159 with dPlace 3 gives "3.142". Any other dPlace matches no Case, so the
    ''' function returns Nothing and the receiving text box shows an empty string.
    ''' </summary>
    Private Function ShowDecimal(ByVal meaValue As Single, ByVal dPlace As Integer) As String

        Select Case dPlace
            Case 0
                Return Format(meaValue, "0")
            Case 1
                Return Format(meaValue, "0.0")
            Case 2
                Return Format(meaValue, "0.00")
            Case 3
                Return Format(meaValue, "0.000")
            Case 4
                Return Format(meaValue, "0.0000")
        End Select
    End Function

#End Region
#Region " RefreshAction "

    ''' <summary>
    ''' Reads the four hold selections at 2351 and their four real values at 4501, the same
    ''' addresses btnSubmitAction_Click writes. btnSubmitAction is enabled only after both reads
    ''' succeed. A runtime error, such as a SelectedIndex outside a combo box's items, jumps to
    ''' ReadFailed, which beeps and restores the cursor without enabling the button.
    ''' </summary>
    Private Sub RefreshAction()
        On Error GoTo ReadFailed
        Me.Cursor = Cursors.WaitCursor

        If MDINGN.ModbusRead(2351, 4, 3, gInttype, gSwapByte) Then
            cbxHoldDensity.SelectedIndex = gIntValStruc.IntVal(0)
            cbxHoldFlow.SelectedIndex = gIntValStruc.IntVal(1)
            cbxHoldMass.SelectedIndex = gIntValStruc.IntVal(2)
            cbxHoldTemp.SelectedIndex = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(4501, 4, 3, gRealtype, gSwapByte) Then
            ' The Single values are converted to text implicitly, without the decimal-place
            ' formatting used for the measurement values.
            txtHoldDensity.Text = gRealValStruc.RealVal(0)
            txtHoldFlow.Text = gRealValStruc.RealVal(1)
            txtHoldMass.Text = gRealValStruc.RealVal(2)
            txtHoldTemp.Text = gRealValStruc.RealVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        btnSubmitAction.Enabled = True
        Exit Sub

ReadFailed:
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region " btn Submit_Click "

    ''' <summary>
    ''' Requires the engineering password, then writes the four hold selections, parses and writes
    ''' the four hold values, and finally calls MDINGN.WriteFlash. Each stage stops the submit on
    ''' failure, but anything already sent stays written. For example, a non-numeric hold value
    ''' aborts the submit after the selections at 2351 have already been sent.
    ''' </summary>
    Private Sub btnSubmitAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitAction.Click
        On Error Resume Next
        If Not MDINGN.CheckEngPassword Then Exit Sub
        Threading.Thread.Sleep(100)
        Me.Cursor = Cursors.WaitCursor

        gIntValStruc.IntVal(0) = cbxHoldDensity.SelectedIndex
        gIntValStruc.IntVal(1) = cbxHoldFlow.SelectedIndex
        gIntValStruc.IntVal(2) = cbxHoldMass.SelectedIndex
        gIntValStruc.IntVal(3) = cbxHoldTemp.SelectedIndex

        If Not MDINGN.ModbusWrite(2351, 4, 16, gInttype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' Under On Error Resume Next, a failed CSng skips its assignment, leaving that buffer slot
        ' unchanged, and carries on. Clearing Err first means Err.Number reflects only these four
        ' conversions.
        Err.Clear()
        gRealValStruc.RealVal(0) = CSng(txtHoldDensity.Text)
        gRealValStruc.RealVal(1) = CSng(txtHoldFlow.Text)
        gRealValStruc.RealVal(2) = CSng(txtHoldMass.Text)
        gRealValStruc.RealVal(3) = CSng(txtHoldTemp.Text)
        If Err.Number <> 0 Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If Not MDINGN.ModbusWrite(4501, 4, 16, gRealtype, gSwapByte) Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Reached only after both writes succeed, so WriteFlash never runs after a partial submit.
        MDINGN.WriteFlash()
        Me.Cursor = Cursors.Default
    End Sub


#End Region

    ''' <summary>
    ''' Choosing current output A, B or C enables both txtM1Read4 and txtM1Read20, and choosing None
    ''' disables them. Any other text leaves their state as it was.
    ''' </summary>
    Private Sub cbxMea1OutputSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMea1OutputSelection.SelectedIndexChanged
        Dim mSelect As String = cbxMea1OutputSelection.Text

        Select Case mSelect

            Case "None"
                txtM1Read4.Enabled = False
                txtM1Read20.Enabled = False
            Case "Current Output A"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
            Case "Current Output B"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
            Case "Current Output C"
                txtM1Read4.Enabled = True
                txtM1Read20.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Calls RefreshOne and then RefreshAction, 10 ms apart.
    ''' </summary>
    Private Sub btnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshData.Click
        RefreshOne()
        Threading.Thread.Sleep(10)
        RefreshAction()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        AutoRefresh()
    End Sub
#Region "AutoRefresh"
    ''' <summary>
    ''' When MDINGN has no active MDI child, the form disposes itself, clears gRefresh and stops
    ''' Timer3. If gRefresh is already cleared, the timer is simply stopped. Otherwise each tick
    ''' performs one RefreshOne1 cycle.
    ''' </summary>
    Private Sub AutoRefresh()
        On Error Resume Next
        If MDINGN.ActiveMdiChild Is Nothing Then
            Me.Dispose()
            gRefresh = False
            Me.Timer3.Enabled = False
            Exit Sub
        End If
        If Not gRefresh Then
            Me.Timer3.Enabled = False
            Exit Sub
        Else
            RefreshOne1()
        End If
    End Sub


    ''' <summary>
    ''' Periodic refresh that reads the value at 4155 used as the log time stamp, the decimal
    ''' places, the four measurement values and the status word. gRefresh is rechecked between
    ''' reads, so clearing it ends the cycle at the next check rather than immediately.
    ''' </summary>
    Private Sub RefreshOne1()

        On Error Resume Next
        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor


        Dim mTimer As ULong
        ' Only a failure of this first read closes and reopens MDINGN.MySerialPort, 100 ms apart.
        ' Later failures just beep and return, and the next tick starts again from this read.
        If MDINGN.ModbusRead(4155, 1, 4, gULongType, gSwapByte) Then
            mTimer = gUnsignLongValStruc.LongVal(0)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            MDINGN.MySerialPort.Close()
            Threading.Thread.Sleep(100)
            MDINGN.MySerialPort.Open()
            Exit Sub
        End If

        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        System.Threading.Thread.Sleep(10)

        Dim pDPT1, pDPT2, pDPT3, pDPT4 As Integer

        If MDINGN.ModbusRead(2051, 4, 3, gInttype, gSwapByte) Then
            pDPT1 = gIntValStruc.IntVal(0)
            pDPT2 = gIntValStruc.IntVal(1)
            pDPT3 = gIntValStruc.IntVal(2)
            pDPT4 = gIntValStruc.IntVal(3)
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        If MDINGN.ModbusRead(4021, 4, 4, gRealtype, gSwapByte) Then
            txtMea1ValueA.Text = ShowDecimal(gRealValStruc.RealVal(0), pDPT1)
            txtMea2ValueA.Text = ShowDecimal(gRealValStruc.RealVal(1), pDPT2)
            txtMea3ValueA.Text = ShowDecimal(gRealValStruc.RealVal(2), pDPT3)
            txtMea4ValueA.Text = ShowDecimal(gRealValStruc.RealVal(3), pDPT4)
            ' When gHistLog is set, one line goes to Log2 with mTimer and the four raw, unrounded
            ' values, for example "5000, 12.3456, 1.5, 0, 20", whereas the text boxes show the
            ' rounded values.
            If gHistLog Then
                Log2(CStr(mTimer) & ", " & CStr(gRealValStruc.RealVal(0)) & ", " & CStr(gRealValStruc.RealVal(1)) & ", " & CStr(gRealValStruc.RealVal(2)) & ", " & CStr(gRealValStruc.RealVal(3)))
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If Not gRefresh Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Threading.Thread.Sleep(10)

        ' Same bit-10 stability test as in RefreshOneA, updating gHVStable and the label on every
        ' tick.
        If MDINGN.ModbusRead(4137, 1, 4, gULongType, gSwapByte) Then
            If gUnsignLongValStruc.LongVal(0) And 2 ^ 10 Then
                gHVStable = True
                lblHVControl.ForeColor = Color.DarkGreen
                lblHVControl.Text = "High Voltage Control is stable"
            Else
                gHVStable = False
                lblHVControl.ForeColor = Color.Red
                lblHVControl.Text = "*** High Voltage Control is not stable ***"
            End If
        Else
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
    End Sub

#End Region
End Class
