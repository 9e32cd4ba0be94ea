' Reads the detector board's identity, firmware version and build string, analog readings,
' temperature, pulse averages, three error words and one status word over Modbus, and shows them
' on the form. RefreshS issues the reads one after another with 10 ms pauses between them. Each
' ModbusRead returns True on success and leaves its values in a shared global buffer
' (gIntValStruc, gRealValStruc or gUnsignLongValStruc, matching the type argument), and the lines
' after each call copy those values out before the next read reuses the buffer. The error words go
' through text boxes and are parsed back from those boxes to build combo box lists that name each
' set bit. Any failed read after the first one beeps, restores the cursor and skips the remaining
' steps.
Imports ZENBEZO.NXGCore

Imports ZENBEZO.ModBus
Imports ZENBEZO.GlobalVar


Partial Public Class frmTalratraDetector
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Runs the whole refresh on the calling thread and blocks it for every pause and read. It takes
   ''' no parameters and signals failure only by a system beep and an early return. The steps must
   ''' stay in this order: one read fills the three error text boxes and the decoding that follows
   ''' parses them, and each block reads the global buffer right after its own ModbusRead call.
   ''' </summary>
   Private Sub RefreshS()
      ' Any run-time error, such as CLng on a text box that holds no number or setting
      ' SelectedIndex on an empty list, is passed over and execution continues with the next
      ' statement. RefreshS therefore never throws to its caller, and a failed step can leave a
      ' control showing its previous value.
      On Error Resume Next

      ' Every decoding block below reuses x and y. x holds the number of set bits counted in the
      ' current word and y numbers the entries as they are added, so both are reset to zero before
      ' each word.
      Dim x As Integer
      Dim y As Integer

Workagain:
      ' A 10 ms pause that blocks the calling thread separates every Modbus transaction in this
      ' method.
      Threading.Thread.Sleep(10)
      ' The wait cursor stays until an exit path sets Cursors.Default again; each failure branch
      ' below and the Mexit block do this.
      Cursor = Cursors.WaitCursor

PowerSupply:
      ' Six integer values from address 2081 land in gIntValStruc.IntVal(0..5). Indices 0 and 1
      ' are type codes, and indices 4 and 5 are shown as plain numbers. Unlike every later read, a
      ' failure here neither beeps nor returns, so the refresh continues and these four boxes keep
      ' their old text.
      If MDINGN.ModbusRead(2081, 6, 4, gInttype, gSwapByte) = True Then
         ' Codes without a Case, for example 4, match nothing and leave txtPowerType unchanged
         ' because there is no Case Else. Code 255 is shown as Error.
         Select Case gIntValStruc.IntVal(0)
            Case 0 : txtPowerType.Text = "Remote Transmitter"
            Case 1 : txtPowerType.Text = "One Power Supply"
            Case 2 : txtPowerType.Text = "Gamma Backscatter"
            Case 3 : txtPowerType.Text = "TalratraPro Power Supply"
            Case 255 : txtPowerType.Text = "Error"
         End Select
         ' Follows the same mapping rule as the power type: codes 0 to 3 and 255 are named, and
         ' any other code leaves txtPrempType as it was.
         Select Case gIntValStruc.IntVal(1)
            Case 0 : txtPrempType.Text = "Gamma Backscatter"
            Case 1 : txtPrempType.Text = "PVT"
            Case 2 : txtPrempType.Text = "NaI"
            Case 3 : txtPrempType.Text = "TalratraPro"
            Case 255 : txtPrempType.Text = "Error"
         End Select
         ' Assigning the integer to Text converts it to its decimal string, so 7 shows as 7.
         txtCPLDVersion.Text = gIntValStruc.IntVal(4)
         txtTalratraProBoardRev.Text = gIntValStruc.IntVal(5)
      End If
      ' This pause runs whether or not the read above succeeded.
      Threading.Thread.Sleep(10)

IBPVERSION:
      ' Four integers from 2901 make up the version string. This is the first read whose failure
      ' stops the refresh.
      If MDINGN.ModbusRead(2901, 4, 4, gInttype, gSwapByte) = True Then
         ' Format pads the first value to two digits and the second to three, and the third and
         ' fourth values are appended as characters by their character codes. Worked example:
         ' values 2, 15, 66 and 65 give "02" & "." & "015" & "B" & "A" = "02.015BA". A value wider
         ' than its pattern, such as 123 for "00", prints all of its digits.
         txtIBPVersion.Text = Format(gIntValStruc.IntVal(0), "00") & "." & Format(gIntValStruc.IntVal(1), "000") & Chr(gIntValStruc.IntVal(2)) & Chr(gIntValStruc.IntVal(3))
      Else
         ' Every later read fails the same way: a beep, the default cursor, and no further
         ' sections. Boxes already filled in this pass keep their new values.
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If

      Threading.Thread.Sleep(10)

COMPILEDT:
      ' Each of the twenty integers from 2905 is taken as one character code of the build text.
      If MDINGN.ModbusRead(2905, 20, 4, gInttype, gSwapByte) = True Then
         ' The box is cleared first because the loop appends; without this, each refresh would add
         ' another 20 characters to the old text.
         txtCompileDTIBP.Text = ""
         For x = 0 To 19
            ' Characters are appended in register order, so index 0 becomes the first character of
            ' the text. A code of 32 adds a space.
            txtCompileDTIBP.Text = txtCompileDTIBP.Text & Chr(gIntValStruc.IntVal(x))
         Next
      Else
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If
      Threading.Thread.Sleep(10)

AdcInput:
      Cursor = Cursors.WaitCursor
      ' Fourteen real values from 51795 fill gRealValStruc.RealVal(0..13). Each index is tied to
      ' one text box only by its position in the lines below, so any change in register order must
      ' be matched by reordering these assignments.
      If MDINGN.ModbusRead(51795, 14, 4, gRealtype, gSwapByte) = True Then
         ' Each real value is converted to its default string form when assigned to Text; no
         ' rounding or unit formatting is applied here.
         txtADCVref1024V.Text = gRealValStruc.RealVal(0)
         txtADC5VMonitorInput.Text = gRealValStruc.RealVal(1)
         txtADC12VMonitorInput.Text = gRealValStruc.RealVal(2)
         txtADCATP.Text = gRealValStruc.RealVal(3)
         txtADC30VMonitorInput.Text = gRealValStruc.RealVal(4)
         txtADCVref4096V.Text = gRealValStruc.RealVal(5)
         txtADCHVVout.Text = gRealValStruc.RealVal(6)
         txtADCGCVout.Text = gRealValStruc.RealVal(7)
         txtADCHVMON.Text = gRealValStruc.RealVal(8)
         txtADCHVIsense.Text = gRealValStruc.RealVal(9)
         txtADCHV5Vref.Text = gRealValStruc.RealVal(10)
         txtADCOutputVolt1.Text = gRealValStruc.RealVal(11)
         txtADCOutputVolt2.Text = gRealValStruc.RealVal(12)
         txtADCBoardTemp.Text = gRealValStruc.RealVal(13)
      Else
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If
      Threading.Thread.Sleep(10)

Arealtime:
      Cursor = Cursors.WaitCursor
      ' A single real value from 51015 is read, and it goes to the RTD temperature box exactly as
      ' read.
      If MDINGN.ModbusRead(51015, 1, 4, gRealtype, gSwapByte) = True Then
         txtRTDTemperature.Text = gRealValStruc.RealVal(0)
      Else
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If
      Threading.Thread.Sleep(10)

PulseValue:
      ' Two real values from 51791 fill the two pulse amplitude boxes, index 0 first and then
      ' index 1. No pause follows this read; the next pause comes just before the error-word read.
      If MDINGN.ModbusRead(51791, 2, 4, gRealtype, gSwapByte) = True Then
         txtPulsesignalAmpavgs.Text = gRealValStruc.RealVal(0)
         txtPulsesignalAmpavg.Text = gRealValStruc.RealVal(1)
      Else
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If

SysErr1:
      ' The counters are cleared before the error words are read, and the decoding section clears
      ' them again before each word.
      x = 0
      y = 0
      Threading.Thread.Sleep(10)
      ' Three unsigned long values from 51001 are the two system error words and the software
      ' error word. They are written to text boxes here, and all of the decoding below reads them
      ' back from those boxes instead of from the buffer.
      If MDINGN.ModbusRead(51001, 3, 4, gULongType, gSwapByte) = True Then
         ' The text holds the decimal form of the word. For example, a word with only bits 0 and
         ' 31 set shows 2147483649, which CLng below parses back into a 64-bit Long without
         ' overflow.
         txtSysyemErr1.Text = gUnsignLongValStruc.LongVal(0)
         txtSysyemErr2.Text = gUnsignLongValStruc.LongVal(1)
         txtSoftwareErr.Text = gUnsignLongValStruc.LongVal(2)
      Else
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If

SysErr1Read:
      x = 0
      y = 0
      ' This first pass counts every set bit of the 32-bit word, so each entry added below can
      ' show its position and the total. Worked example: a word of &H11 (17) has bits 0 and 4 set,
      ' so x becomes 2 and the list gets "init PLL error  (1 of 2)" and "init GPIO error  (2 of
      ' 2)".
      If (CLng(txtSysyemErr1.Text) And &H1) = &H1 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H2) = &H2 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H4) = &H4 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H8) = &H8 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H10) = &H10 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H20) = &H20 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H40) = &H40 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H80) = &H80 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H100) = &H100 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H200) = &H200 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H400) = &H400 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H800) = &H800 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H1000) = &H1000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H2000) = &H2000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H4000) = &H4000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H8000) = &H8000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H10000) = &H10000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H20000) = &H20000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H40000) = &H40000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H80000) = &H80000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H100000) = &H100000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H200000) = &H200000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H400000) = &H400000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H800000) = &H800000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H1000000) = &H1000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H2000000) = &H2000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H4000000) = &H4000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H8000000) = &H8000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H10000000) = &H10000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H20000000) = &H20000000 Then x = x + 1
      If (CLng(txtSysyemErr1.Text) And &H40000000) = &H40000000 Then x = x + 1
      ' The L suffix makes &H80000000L a positive Long, 2147483648. Without it, the literal is the
      ' Integer -2147483648, which widens to a Long with all upper bits set. The And result would
      ' then never equal it, and bit 31 would never be counted.
      If (CLng(txtSysyemErr1.Text) And &H80000000L) = &H80000000L Then x = x + 1

      ' The list is cleared before filling so entries from the previous refresh do not remain next
      ' to the new ones.
      cbxSysyemErr1.Items.Clear()
      ' A zero word gets a single None entry. No bit test below can match zero, so None stays the
      ' only item and is what SelectedIndex = 0 shows.
      If CDbl(txtSysyemErr1.Text) = 0 Then
         cbxSysyemErr1.Items.Add("None")
         cbxSysyemErr1.Text = "None"
      End If
      ' Bits are tested from lowest to highest, so y numbers the entries in bit order and the
      ' lowest set bit is always entry 1.
      If (CLng(txtSysyemErr1.Text) And &H1) = &H1 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init PLL error  (" & y & " of " & x & ")")
         ' Each matching entry overwrites Text, so after the last test Text names the highest set
         ' bit. The SelectedIndex assignment at the end of this word then replaces it.
         cbxSysyemErr1.Text = "init PLL error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H2) = &H2 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init peripheral bus error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init peripheral bus error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H4) = &H4 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init memory accelerator module error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init memory accelerator module error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H8) = &H8 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init memeory map error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init memeory map error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H10) = &H10 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init GPIO error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init GPIO error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H20) = &H20 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init timer error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init timer error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H40) = &H40 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init I2C error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init I2C error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H80) = &H80 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init vector interrupt controller error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init vector interrupt controller error  (" & y & " of " & x & ")"
      End If


      If (CLng(txtSysyemErr1.Text) And &H100) = &H100 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init timer 0 start error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init timer 0 start error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H200) = &H200 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init timer 0 match register setup error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init timer 0 match register setup error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H400) = &H400 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init UART error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init UART error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H800) = &H800 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("HV Enable error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "HV Enable error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H1000) = &H1000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("INITHET error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "INITHET error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H2000) = &H2000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init SPI error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init SPI error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H4000) = &H4000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("INIT AD7792 (external ADC) error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "INIT AD7792 (external ADC) error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H8000) = &H8000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("INIT MCU AD (internal AD) error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "INIT MCU AD (internal AD) error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H10000) = &H10000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("init DAC startup 3 trial error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "init DAC startup 3 trial error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H20000) = &H20000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C NO TX ready state change error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C NO TX ready state change error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H40000) = &H40000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C NO RX ready state change error   (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C NO RX ready state change error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H80000) = &H80000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C address read error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C address read error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H100000) = &H100000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C address read and receive no ack error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C address read and receive no ack error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H200000) = &H200000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C write data error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C write data error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H400000) = &H400000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C read data error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C read data error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H800000) = &H800000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C DAC startup one or more trial error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C DAC startup one or more trial error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H1000000) = &H1000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C cannot start error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C cannot start error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H2000000) = &H2000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C cannot change state error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C cannot change state error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H4000000) = &H4000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("I2C cannot stop error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "I2C cannot stop error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H8000000) = &H8000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("DAC channel 0 count out of range error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "DAC channel 0 count out of range error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H10000000) = &H10000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("DAC channel 0 count write read mismatch error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "DAC channel 0 count write read mismatch error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H20000000) = &H20000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("DAC channel 1 count out of range error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "DAC channel 1 count out of range error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr1.Text) And &H40000000) = &H40000000 Then
         y = y + 1
         cbxSysyemErr1.Items.Add("DAC channel 1 count write read mismatch error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "DAC channel 1 count write read mismatch error  (" & y & " of " & x & ")"
      End If

      ' Every one of the 32 bits of this word has an entry, so y ends equal to x here.
      If (CLng(txtSysyemErr1.Text) And &H80000000L) = &H80000000L Then
         y = y + 1
         cbxSysyemErr1.Items.Add("DAC output high voltage error  (" & y & " of " & x & ")")
         cbxSysyemErr1.Text = "DAC output high voltage error  (" & y & " of " & x & ")"
      End If
      ' Selecting index 0 shows the first item, which is None or the entry for the lowest set bit.
      ' If no item was added, the error from this line is skipped by On Error Resume Next.
      cbxSysyemErr1.SelectedIndex = 0

      ' For the second system error word, only bits 0 through 20 (&H1 to &H100000) are counted.
      ' Higher bits are neither counted nor listed.
      x = 0
      y = 0
      If (CLng(txtSysyemErr2.Text) And &H1) = &H1 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H2) = &H2 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H4) = &H4 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H8) = &H8 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H10) = &H10 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H20) = &H20 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H40) = &H40 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H80) = &H80 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H100) = &H100 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H200) = &H200 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H400) = &H400 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H800) = &H800 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H1000) = &H1000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H2000) = &H2000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H4000) = &H4000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H8000) = &H8000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H10000) = &H10000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H20000) = &H20000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H40000) = &H40000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H80000) = &H80000 Then x = x + 1
      If (CLng(txtSysyemErr2.Text) And &H100000) = &H100000 Then x = x + 1

      cbxSysyemErr2.Items.Clear()

      ' None is added only for a zero value. A word whose only set bits lie above &H100000 is
      ' nonzero, so it gets no None entry, and no test below matches it either, which leaves the
      ' list empty.
      If CDbl(txtSysyemErr2.Text) = 0 Then
         cbxSysyemErr2.Items.Add("None")
         cbxSysyemErr2.Text = "None"
      End If
      ' Bits &H2, &H4, &H8 and &H10 are counted in x above but have no entry here, so the total
      ' can be larger than the number of entries shown. For example, a word of &H3 gives x = 2 and
      ' a single entry, "PreAmp board type invalid error  (1 of 2)".
      If (CLng(txtSysyemErr2.Text) And &H1) = &H1 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("PreAmp board type invalid error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "PreAmp board type invalid error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H20) = &H20 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI transmit time out error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI transmit time out error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H40) = &H40 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI transmit FIFO full time out error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI transmit FIFO full time out error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H80) = &H80 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI receive FIFO empty time out error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI receive FIFO empty time out error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H100) = &H100 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI ADC write read mismatch error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI ADC write read mismatch error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H200) = &H200 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI ADC data ready timeout error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI ADC data ready timeout error  (" & y & " of " & x & ")"
      End If


      If (CLng(txtSysyemErr2.Text) And &H400) = &H400 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI ADC zero calibration timeout  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI ADC zero calibration timeout  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H800) = &H800 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("SPI ADC full scale calibration timeout error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "SPI ADC full scale calibration timeout error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H1000) = &H1000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("internal AD detector length 1 timeout error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "internal AD detector length 1 timeout error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H2000) = &H2000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("internal AD detector length 2 timeout error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "internal AD detector length 2 timeout error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H4000) = &H4000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("internal AD Vdc monitor timeout error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "internal AD Vdc monitor timeout error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H8000) = &H8000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("detector length invalid error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "detector length invalid error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H10000) = &H10000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("UART transmitter empty timeout error   (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "UART transmitter empty timeout error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H20000) = &H20000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("UART transmit buffer overflow error  (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "UART transmit buffer overflow error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H40000) = &H40000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("UART invalid interrupt error   (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "UART invalid interrupt error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H80000) = &H80000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("UART receive buffer overrun error   (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "UART receive buffer overrun error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSysyemErr2.Text) And &H100000) = &H100000 Then
         y = y + 1
         cbxSysyemErr2.Items.Add("MIB SPI Initialization timeout error   (" & y & " of " & x & ")")
         cbxSysyemErr2.Text = "MIB SPI Initialization timeout error   (" & y & " of " & x & ")"
      End If
      ' The selection rule is the same as for the first word; the empty-list case described above
      ' reaches this line with no items.
      cbxSysyemErr2.SelectedIndex = 0

      ' For the software error word, bits 0 through 17 (&H1 to &H20000) are counted, and each of
      ' them has an entry below, so y ends equal to x.
      x = 0
      y = 0
      If (CLng(txtSoftwareErr.Text) And &H1) = &H1 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H2) = &H2 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H4) = &H4 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H8) = &H8 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H10) = &H10 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H20) = &H20 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H40) = &H40 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H80) = &H80 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H100) = &H100 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H200) = &H200 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H400) = &H400 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H800) = &H800 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H1000) = &H1000 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H2000) = &H2000 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H4000) = &H4000 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H8000) = &H8000 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H10000) = &H10000 Then x = x + 1
      If (CLng(txtSoftwareErr.Text) And &H20000) = &H20000 Then x = x + 1

      cbxSoftwareErr.Items.Clear()

      ' None appears only for a zero word. A word whose only set bits are above &H20000 is nonzero
      ' and produces no entries.
      If CDbl(txtSoftwareErr.Text) = 0 Then
         cbxSoftwareErr.Items.Add("None")
         cbxSoftwareErr.Text = "None"
      End If

      If (CLng(txtSoftwareErr.Text) And &H1) = &H1 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("I2C send invalid slave write address  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "I2C send invalid slave write address  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H2) = &H2 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("I2C send invalid slave read address  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "I2C send invalid slave read address  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H4) = &H4 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("I2C transmit buffer invalid size  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "I2C transmit buffer invalid size  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H8) = &H8 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("I2C receive buffer invalid size  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "I2C receive buffer invalid size  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H10) = &H10 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("DAC invalid channel error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "DAC invalid channel error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H20) = &H20 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("RTD state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "RTD state error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H40) = &H40 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("AD7792 channel invalid error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "AD7792 channel invalid error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H80) = &H80 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("AD7792 zero calibration state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "AD7792 zero calibration state error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H100) = &H100 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("AD7792 full calibration state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "AD7792 full calibration state error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H200) = &H200 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("AD7792 top level state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "AD7792 top level state error  (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H400) = &H400 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("X-ray safeguard state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "X-ray safeguard state error  (" & y & " of " & x & ")"
      End If


      If (CLng(txtSoftwareErr.Text) And &H800) = &H800 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("dynamic tracking state error  (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "dynamic tracking state error  (" & y & " of " & x & ")"
      End If


      If (CLng(txtSoftwareErr.Text) And &H1000) = &H1000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("cal/std state error    (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "cal/std state error    (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H2000) = &H2000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("DMA BTC flag Synchronization error   (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "DMA BTC flag Synchronization error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H4000) = &H4000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("DMA HBC flag Synchronization error   (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "DMA HBC flag Synchronization error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H8000) = &H8000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("DMA current transfer count over buffer size error   (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "DMA current transfer count over buffer size error   (" & y & " of " & x & ")"
      End If


      If (CLng(txtSoftwareErr.Text) And &H10000) = &H10000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("Histogram top level state machine error   (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "Histogram top level state machine error   (" & y & " of " & x & ")"
      End If

      If (CLng(txtSoftwareErr.Text) And &H20000) = &H20000 Then
         y = y + 1
         cbxSoftwareErr.Items.Add("detector length invalid error   (" & y & " of " & x & ")")
         cbxSoftwareErr.Text = "detector length invalid error   (" & y & " of " & x & ")"
      End If
      ' Selects the first entry, just as for the system error words.
      cbxSoftwareErr.SelectedIndex = 0

      Threading.Thread.Sleep(10)
SysEvent:
      ' The counters are reset again for the status word.
      x = 0
      y = 0

      ' One unsigned long from 51007 is the status summary word. Unlike the error words, it is
      ' decoded straight from gUnsignLongValStruc instead of being parsed back from its text box,
      ' and all of its decoding sits inside the success branch.
      If MDINGN.ModbusRead(51007, 1, 4, gULongType, gSwapByte) = True Then
         txtSystemStatusSummary.Text = gUnsignLongValStruc.LongVal(0)
         ' Only the low 16 bits (&H1 to &H8000) are counted and listed. Any higher bits still
         ' appear in the decimal text written just above.
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1) = &H1 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2) = &H2 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4) = &H4 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8) = &H8 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10) = &H10 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20) = &H20 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40) = &H40 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80) = &H80 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100) = &H100 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H200) = &H200 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H400) = &H400 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H800) = &H800 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1000) = &H1000 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2000) = &H2000 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4000) = &H4000 Then x = x + 1
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8000) = &H8000 Then x = x + 1
         cbxSystemStatusSummary.Items.Clear()
         ' The buffer value itself is compared with zero, so a zero word lists only None. A word
         ' with only bits above &H8000 set is nonzero and lists nothing.
         If gUnsignLongValStruc.LongVal(0) = 0 Then
            cbxSystemStatusSummary.Items.Add("None")
            cbxSystemStatusSummary.Text = "None"
         End If
         ' The entries mix error flags (bits 0 to 9) with state flags such as HV ctl stable or
         ' X-ray active (bits 10 to 15). All of them are numbered together by y in bit order.
         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1) = &H1 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("hardware init error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "hardware init error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2) = &H2 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("I2C related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "I2C related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4) = &H4 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("DAC related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "DAC related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8) = &H8 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("PREAMP board related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "PREAMP board related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H10) = &H10 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("Power Supply board error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "Power Supply board error  (" & y & " of " & x & ")"
         End If


         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H20) = &H20 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("SPI related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "SPI related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H40) = &H40 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("internal AD related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "internal AD related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H80) = &H80 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("UART related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "UART related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H100) = &H100 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("DMASPI related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "DMASPI related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H200) = &H200 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("software related error  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "software related error  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H400) = &H400 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("HV ctl stable  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "HV ctl stable  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H800) = &H800 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("power down  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "power down  (" & y & " of " & x & ")"
         End If


         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H1000) = &H1000 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("X-ray active  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "X-ray active  (" & y & " of " & x & ")"
         End If


         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H2000) = &H2000 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("dynamic tracking active  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "dynamic tracking active  (" & y & " of " & x & ")"
         End If


         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H4000) = &H4000 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("cal or std done  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "cal or std done  (" & y & " of " & x & ")"
         End If

         If (CLng(gUnsignLongValStruc.LongVal(0)) And &H8000) = &H8000 Then
            y = y + 1
            cbxSystemStatusSummary.Items.Add("cal or std pending  (" & y & " of " & x & ")")
            cbxSystemStatusSummary.Text = "cal or std pending  (" & y & " of " & x & ")"
         End If
         ' Shows the first entry, so with several flags set the box opens on the lowest one. For
         ' example, a word of &H401 opens on "hardware init error  (1 of 2)".
         cbxSystemStatusSummary.SelectedIndex = 0
      Else
         ' A failed status read happens after the error words have been decoded. Those three combo
         ' boxes keep this pass's entries, while the status box keeps its old ones.
         My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
         Cursor = Cursors.Default
         Exit Sub
      End If

Mexit:
      ' This is the normal end of the refresh; resetting the cursor here matches the reset on each
      ' early return above.
      Cursor = Cursors.Default
      Exit Sub
   End Sub

End Class
