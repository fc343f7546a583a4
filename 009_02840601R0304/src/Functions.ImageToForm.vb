' Fills the configuration form's controls from the device memory image held in
' Form1.DevMemImgWorking, where each setting sits at a fixed index. Single entries select radio
' buttons through Select Case blocks or threshold ladders. Individual bits drive check boxes and
' radio pairs. Entry pairs are joined low byte first into 16-bit numbers, and longer numbers are
' handed to Convert_Array_To_Double and Convert_Array_To_Single. A slice of the image is copied
' into Form1.DevMemImgWorkingAlarm before the alarm status pictures and
' TransferDevMemImgWorkingToFormAlarm run. DevMemImgWorking is only read here, so the image must
' already be filled before this routine is called.
Partial Module Functions
    ''' <summary>
    ''' Reads each setting from Form1.DevMemImgWorking and writes it into the matching control on
    ''' Form1, section by section. It then refreshes the alarm copy and alarm page, and finishes by
    ''' clearing test mode and calling RB_Param_PDC_Units_Update. In most radio groups exactly one
    ''' button is set to True; WinForms clears the other buttons in the same container, so no
    ''' explicit unchecking is needed. Entries outside a group's listed codes fall to a Case Else or
    ''' Else default rather than leaving the group as it was.
    ''' </summary>
    Public Sub TransferDevMemImgWorkingToForm()
        '---------------------------------------------------------
        'This routine transfer the DevMemImg from the device to the form.
        '---------------------------------------------------------
        Dim L As Long
        ' Index for the alarm copy loop further down. L, declared above, holds each assembled
        ' 16-bit value and the capped intensity percentages.
        Dim i As Integer

        'Configuration
        If (Form1.DevMemImgWorking(29) And &H40) = &H40 Then
            ' Bit 0x40 of entry 29 picks the CT arrangement: set means the 1 CT button, clear
            ' means the 3 CT button. Entry 29 is a shared flag entry. Its bits 0-1, 0x08 and 0x20
            ' are read further down for energy mode, auto scroll and remote display, so each test
            ' masks out only its own bits.
            Form1.RB_Gen_Net_1_CT.Checked = True
        Else
            Form1.RB_Gen_Net_3_CT.Checked = True
        End If

        ' Load Type of Metering Device from Shared Memory to Array variable
        Select Case Form1.DevMemImgWorking(0)
            ' Entry 0 is the phase code. Codes 0 and 1 select single and two phase. Any other
            ' value, not only 2, lands on three phase through Case Else.
            Case 0                                   ' Type of Metering Device # Single Phase
                Form1.RB_Gen_Net_1_Phase.Checked = True
            Case 1                                   ' Type of Metering Device # Two Phase
                Form1.RB_Gen_Net_2_Phase.Checked = True
            Case Else                                   ' Type of Metering Device # Three Phase
                Form1.RB_Gen_Net_3_Phase.Checked = True
        End Select

        ' Entry 69 selects the LED colour group with codes 0-3. An unknown code shows as Off, the
        ' same as code 0.
        Select Case Form1.DevMemImgWorking(69) 'DI to LED Group
            Case 0
                Form1.RB_Gen_DC_Off.Checked = True
            Case 1
                Form1.RB_Gen_DC_Red.Checked = True
            Case 2
                Form1.RB_Gen_DC_Green.Checked = True
            Case 3
                Form1.RB_Gen_DC_White.Checked = True
            Case Else
                Form1.RB_Gen_DC_Off.Checked = True
        End Select

        'Operating counter/toolbar
        L = (Form1.DevMemImgWorking(70) + Form1.DevMemImgWorking(71) * 256) / 656
        ' Caps the percentage at 100 so the track bar and its label never go above 100. With two
        ' entries of 255 the quotient is 65535 / 656 = 99.9, which rounds to exactly 100.
        If L > 100 Then L = 100
        Form1.Track_Gen_Intensity.Value = L
        Form1.Lab_Gen_Intensity.Text = Format$(L, "") + "%"
        ' Same two-entry scaling and cap as above, here for the alarm intensity taken from entries
        ' 81 and 82.
        L = (Form1.DevMemImgWorking(81) + Form1.DevMemImgWorking(82) * 256) / 656
        If L > 100 Then L = 100
        Form1.Track_Gen_Alarm_Intensity.Value = L
        Form1.Lab_Gen_Alarm_Intensity.Text = Format$(L, "") + "%"

        ' Bits 0-1 of entry 29 form the energy mode: 3 means kVAh, 1 means kWh, and both 0 and 2
        ' fall to Off. Example: entry 29 = 0x4B has low bits 3, so kVAh is chosen, while its bits
        ' 0x40 and 0x08 are used by the CT and auto scroll tests.
        If (Form1.DevMemImgWorking(29) And &H3) = &H3 Then
            Form1.RB_Gen_Energy_KVAH.Checked = True
        ElseIf (Form1.DevMemImgWorking(29) And &H3) = &H1 Then
            Form1.RB_Gen_Energy_KWH.Checked = True
        Else
            Form1.RB_Gen_Energy_Off.Checked = True
        End If

        'DOUT 1 Parameter
        If (Form1.DevMemImgWorking(80) And &H1) = &H1 Then
            ' Entry 80 packs all three outputs. Bits 0x01, 0x02 and 0x04 pick NC (set) or NO
            ' (clear) for outputs 1, 2 and 3, and bits 0x08, 0x10 and 0x20 are their latch flags.
            ' Example: 0x19 gives output 1 NC and latched, output 2 NO and latched, and output 3
            ' NO and not latched.
            Form1.RB_Gen_Dout_1_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_1_NO.Checked = True
        End If
        If (Form1.DevMemImgWorking(80) And &H8) = &H8 Then
            ' The latch check boxes are written both ways, so a flag that is clear in the image
            ' also clears a box left ticked by an earlier load.
            Form1.CB_Gen_Dout_1_Latch.Checked = True
        Else
            Form1.CB_Gen_Dout_1_Latch.Checked = False
        End If

        'DOUT 2 Parameter
        If (Form1.DevMemImgWorking(80) And &H2) = &H2 Then
            Form1.RB_Gen_Dout_2_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_2_NO.Checked = True
        End If
        If (Form1.DevMemImgWorking(80) And &H10) = &H10 Then
            Form1.CB_Gen_Dout_2_Latch.Checked = True
        Else
            Form1.CB_Gen_Dout_2_Latch.Checked = False
        End If

        'DOUT 3 Parameter
        If (Form1.DevMemImgWorking(80) And &H4) = &H4 Then
            Form1.RB_Gen_Dout_3_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_3_NO.Checked = True
        End If
        If (Form1.DevMemImgWorking(80) And &H20) = &H20 Then
            Form1.CB_Gen_Dout_3_Latch.Checked = True
        Else
            Form1.CB_Gen_Dout_3_Latch.Checked = False
        End If

        'Parameters
        Select Case Form1.DevMemImgWorking(31)    ' Parameter used for annunciator in Power display
            ' Entry 31 chooses the default power-display parameter with codes 0-11. Codes above 11
            ' fall back to frequency, the same as code 0.
            Case 0 'Frequency Hz
                Form1.RB_Param_PDC_Def_Hz.Checked = True
            Case 1 'Line to Line Voltage RMS (V) VLL
                Form1.RB_Param_PDC_Def_VLL.Checked = True
            Case 2 'Line to Neutral Voltage RMS VLN
                Form1.RB_Param_PDC_Def_VLN.Checked = True
            Case 3 'Current (A)
                Form1.RB_Param_PDC_Def_A.Checked = True
            Case 4 'Real power (W)
                Form1.RB_Param_PDC_Def_W.Checked = True
            Case 5 'Apparent Power (VA)
                Form1.RB_Param_PDC_Def_VA.Checked = True
            Case 6 'Reactive Power (VAr)
                Form1.RB_Param_PDC_Def_VAR.Checked = True
            Case 7 ''Power factor (PF)
                Form1.RB_Param_PDC_Def_PF.Checked = True
            Case 8 'VTHD
                Form1.RB_Param_PDC_Def_VTHD.Checked = True
            Case 9 'ATHD
                Form1.RB_Param_PDC_Def_ATHD.Checked = True
            Case 10 'Motor Load
                Form1.RB_Param_PDC_Def_ML.Checked = True
            Case 11 'Total Power
                Form1.RB_Param_PDC_Def_TP.Checked = True
            Case Else 'Frequency Hz
                Form1.RB_Param_PDC_Def_Hz.Checked = True
        End Select

        ' Bits 0-1 of entry 467 choose the total-power unit: 1 is watts, 2 is VA and 3 is VAr.
        ' Code 0 has no button of its own and shows as VA, like code 2. The next Select reads
        ' other bits of the same entry.
        Select Case Form1.DevMemImgWorking(467) And &H3  ' Parameter used for annunciator in Power display
            Case &H1
                Form1.RB_Param_PDC_Units_TW.Checked = True
            Case &H2
                Form1.RB_Param_PDC_Units_TVA.Checked = True
            Case &H3
                Form1.RB_Param_PDC_Units_TVAr.Checked = True
            Case Else
                Form1.RB_Param_PDC_Units_TVA.Checked = True
        End Select
        ' Bits 2-3 of entry 467 give the total-power decimal places. The mask leaves only 0, 4, 8
        ' or 12, so Case Else is reached only for 12 and means three places. Example: 467 = 0x09
        ' gives unit code 1 (watts) and places code 8, which is two places.
        Select Case Form1.DevMemImgWorking(467) And &HC  ' Parameter used for annunciator in Power display
            Case &H0
                Form1.RB_Param_PDC_DP_0_TP.Checked = True
            Case &H4
                Form1.RB_Param_PDC_DP_1_TP.Checked = True
            Case &H8
                Form1.RB_Param_PDC_DP_2_TP.Checked = True
            Case Else
                Form1.RB_Param_PDC_DP_3_TP.Checked = True
        End Select

        ' Each bar-graph range is a 16-bit number stored low byte first in two neighbouring
        ' entries and shown unscaled. Example: entries 37 = 0x10 and 38 = 0x27 give 16 + 39 * 256
        ' = 10000. The ranges occupy entries 37-58 in pairs, except the total-power range, which
        ' sits at 468-469.
        L = Form1.DevMemImgWorking(37) + Form1.DevMemImgWorking(38) * 256
        Form1.TB_Param_PDC_Bar_Hz.Text = CStr(L)                                                 ' Bargraph 0-100% of Range 0
        L = Form1.DevMemImgWorking(39) + Form1.DevMemImgWorking(40) * 256
        Form1.TB_Param_PDC_Bar_VLL.Text = CStr(L)                                                ' Bargraph 0-100% of Range 1
        L = Form1.DevMemImgWorking(41) + Form1.DevMemImgWorking(42) * 256
        Form1.TB_Param_PDC_Bar_VLN.Text = CStr(L)                                                ' Bargraph 0-100% of Range 2
        L = Form1.DevMemImgWorking(43) + Form1.DevMemImgWorking(44) * 256
        Form1.TB_Param_PDC_Bar_A.Text = CStr(L)                                                  ' Bargraph 0-100% of Range 3
        L = Form1.DevMemImgWorking(45) + Form1.DevMemImgWorking(46) * 256
        Form1.TB_Param_PDC_Bar_W.Text = CStr(L)                                                  ' Bargraph 0-100% of Range 4
        L = Form1.DevMemImgWorking(47) + Form1.DevMemImgWorking(48) * 256
        Form1.TB_Param_PDC_Bar_VA.Text = CStr(L)                                                 ' Bargraph 0-100% of Range 5
        L = Form1.DevMemImgWorking(49) + Form1.DevMemImgWorking(50) * 256
        Form1.TB_Param_PDC_Bar_VAR.Text = CStr(L)                                                ' Bargraph 0-100% of Range 6
        ' The total-power range is handled between VAR and PF in code order, but its two entries
        ' come from the far end of the image.
        L = Form1.DevMemImgWorking(468) + Form1.DevMemImgWorking(469) * 256
        Form1.TB_Param_PDC_Bar_TP.Text = CStr(L)                                                 ' Bargraph 0-100% of Range 6
        L = Form1.DevMemImgWorking(51) + Form1.DevMemImgWorking(52) * 256
        Form1.TB_Param_PDC_Bar_PF.Text = CStr(L)                                                 ' Bargraph 0-100% of Range 7
        L = Form1.DevMemImgWorking(53) + Form1.DevMemImgWorking(54) * 256
        Form1.TB_Param_PDC_Bar_VTHD.Text = CStr(L)                                               ' Bargraph 0-100% of Range 8
        L = Form1.DevMemImgWorking(55) + Form1.DevMemImgWorking(56) * 256
        Form1.TB_Param_PDC_Bar_ATHD.Text = CStr(L)                                               ' Bargraph 0-100% of Range 9
        L = Form1.DevMemImgWorking(57) + Form1.DevMemImgWorking(58) * 256
        Form1.TB_Param_PDC_Bar_ML.Text = CStr(L)                                                 ' Bargraph 0-100% of Range 10

        ' Decimal Points
        If (Form1.DevMemImgWorking(32) And &H2) = &H2 Then
            ' Decimal places are two-bit fields read as high bit times 2 plus low bit. For Hz,
            ' 0x02 is the high bit and 0x01 the low bit, so 0x02 alone gives two places and 0x03
            ' gives three. Entries 32-36 each hold such fields in their low and high halves, with
            ' unit-prefix flags in some of the spare bits.
            If (Form1.DevMemImgWorking(32) And 1) = 1 Then
                Form1.RB_Param_PDC_DP_3_Hz.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_Hz.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(32) And 1) = 1 Then
                Form1.RB_Param_PDC_DP_1_Hz.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_Hz.Checked = True
            End If
        End If
        ' The high half of entry 32 repeats the pattern for line-to-line volts, with 0x20 as the
        ' high bit and 0x10 as the low bit. Example: entry 32 = 0x21 gives one place for Hz and
        ' two for VLL.
        If (Form1.DevMemImgWorking(32) And &H20) = &H20 Then
            If (Form1.DevMemImgWorking(32) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_3_VLL.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VLL.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(32) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_1_VLL.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VLL.Checked = True
            End If
        End If
        ' Unit prefix for line-to-line volts. If 0x80 is set it means mega and wins even when 0x40
        ' is also set. 0x40 alone means kilo, and neither bit means plain volts.
        If (Form1.DevMemImgWorking(32) And &H80) = &H80 Then
            Form1.RB_Param_PDC_Units_MVLL.Checked = True
        Else
            If (Form1.DevMemImgWorking(32) And &H40) = &H40 Then
                Form1.RB_Param_PDC_Units_KVLL.Checked = True
            Else
                Form1.RB_Param_PDC_Units_VLL.Checked = True
            End If
        End If

        ' Entry 33 carries VLN in its low half: places in bits 0-1, kilo at 0x04 and mega at 0x08,
        ' with mega taking priority. It carries current in its high half with the same layout
        ' shifted up by four bits.
        If (Form1.DevMemImgWorking(33) And &H2) = &H2 Then
            If (Form1.DevMemImgWorking(33) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_3_VLN.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VLN.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(33) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_1_VLN.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VLN.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(33) And &H8) = &H8 Then
            Form1.RB_Param_PDC_Units_MVLN.Checked = True
        Else
            If (Form1.DevMemImgWorking(33) And &H4) = &H4 Then
                Form1.RB_Param_PDC_Units_KVLN.Checked = True
            Else
                Form1.RB_Param_PDC_Units_VLN.Checked = True
            End If
        End If

        If (Form1.DevMemImgWorking(33) And &H20) = &H20 Then
            If (Form1.DevMemImgWorking(33) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_3_A.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_A.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(33) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_1_A.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_A.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(33) And &H80) = &H80 Then
            Form1.RB_Param_PDC_Units_MA.Checked = True
        Else
            If (Form1.DevMemImgWorking(33) And &H40) = &H40 Then
                Form1.RB_Param_PDC_Units_KA.Checked = True
            Else
                Form1.RB_Param_PDC_Units_A.Checked = True
            End If
        End If

        ' Entry 34 uses the same layout as entry 33: watts in the low half and VA in the high
        ' half, each with places and a kilo or mega prefix.
        If (Form1.DevMemImgWorking(34) And &H2) = &H2 Then
            If (Form1.DevMemImgWorking(34) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_3_W.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_W.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(34) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_1_W.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_W.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(34) And &H8) = &H8 Then
            Form1.RB_Param_PDC_Units_MW.Checked = True
        Else
            If (Form1.DevMemImgWorking(34) And &H4) = &H4 Then
                Form1.RB_Param_PDC_Units_KW.Checked = True
            Else
                Form1.RB_Param_PDC_Units_W.Checked = True
            End If
        End If

        If (Form1.DevMemImgWorking(34) And &H20) = &H20 Then
            If (Form1.DevMemImgWorking(34) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_3_VA.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VA.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(34) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_1_VA.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VA.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(34) And &H80) = &H80 Then
            Form1.RB_Param_PDC_Units_MVA.Checked = True
        Else
            If (Form1.DevMemImgWorking(34) And &H40) = &H40 Then
                Form1.RB_Param_PDC_Units_KVA.Checked = True
            Else
                Form1.RB_Param_PDC_Units_VA.Checked = True
            End If
        End If

        ' Entry 35 holds VAR in its low half with places and units. Its high half carries only
        ' decimal places for power factor; power factor has no unit buttons and bits 0x40 and 0x80
        ' are not read.
        If (Form1.DevMemImgWorking(35) And &H2) = &H2 Then
            If (Form1.DevMemImgWorking(35) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_3_VAR.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VAR.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(35) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_1_VAR.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VAR.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(35) And &H8) = &H8 Then
            Form1.RB_Param_PDC_Units_MVAR.Checked = True
        Else
            If (Form1.DevMemImgWorking(35) And &H4) = &H4 Then
                Form1.RB_Param_PDC_Units_KVAR.Checked = True
            Else
                Form1.RB_Param_PDC_Units_VAR.Checked = True
            End If
        End If

        If (Form1.DevMemImgWorking(35) And &H20) = &H20 Then
            If (Form1.DevMemImgWorking(35) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_3_PF.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_PF.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(35) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_1_PF.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_PF.Checked = True
            End If
        End If

        ' Entry 36 holds decimal places only, two bits per parameter: bits 0-1 for VTHD, bits 2-3
        ' for ATHD (0x08 high, 0x04 low) and bits 4-5 for motor load (0x20 high, 0x10 low).
        If (Form1.DevMemImgWorking(36) And &H2) = &H2 Then
            If (Form1.DevMemImgWorking(36) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_3_VTHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VTHD.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(36) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_1_VTHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VTHD.Checked = True
            End If
        End If
        If (Form1.DevMemImgWorking(36) And &H8) = &H8 Then
            If (Form1.DevMemImgWorking(36) And &H4) = &H4 Then
                Form1.RB_Param_PDC_DP_3_ATHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_ATHD.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(36) And &H4) = &H4 Then
                Form1.RB_Param_PDC_DP_1_ATHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_ATHD.Checked = True
            End If
        End If

        If (Form1.DevMemImgWorking(36) And &H20) = &H20 Then
            If (Form1.DevMemImgWorking(36) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_3_ML.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_ML.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorking(36) And &H10) = &H10 Then
                Form1.RB_Param_PDC_DP_1_ML.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_ML.Checked = True
            End If
        End If

        ' Enable Display
        If (Form1.DevMemImgWorking(470) And &H1) = &H1 Then
            ' Display enables form a 12-bit mask across entries 470 and 471. Bits 0-7 of 470 cover
            ' Hz, VLL, VLN, A, W, VA, VAR and PF in that order, and bits 0-3 of 471 cover VTHD,
            ' ATHD, motor load and total power. Example: 470 = 0x05 and 471 = 0x08 tick only Hz,
            ' VLN and total power.
            Form1.CB_Param_EnDisp_Hz.Checked = True
        Else
            Form1.CB_Param_EnDisp_Hz.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H2) = &H2 Then
            Form1.CB_Param_EnDisp_VLL.Checked = True
        Else
            Form1.CB_Param_EnDisp_VLL.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H4) = &H4 Then
            Form1.CB_Param_EnDisp_VLN.Checked = True
        Else
            Form1.CB_Param_EnDisp_VLN.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H8) = &H8 Then
            Form1.CB_Param_EnDisp_A.Checked = True
        Else
            Form1.CB_Param_EnDisp_A.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H10) = &H10 Then
            Form1.CB_Param_EnDisp_W.Checked = True
        Else
            Form1.CB_Param_EnDisp_W.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H20) = &H20 Then
            Form1.CB_Param_EnDisp_VA.Checked = True
        Else
            Form1.CB_Param_EnDisp_VA.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H40) = &H40 Then
            Form1.CB_Param_EnDisp_VAR.Checked = True
        Else
            Form1.CB_Param_EnDisp_VAR.Checked = False
        End If
        If (Form1.DevMemImgWorking(470) And &H80) = &H80 Then
            Form1.CB_Param_EnDisp_PF.Checked = True
        Else
            Form1.CB_Param_EnDisp_PF.Checked = False
        End If
        ' Continues the enable mask in entry 471; its upper four bits are not read here.
        If (Form1.DevMemImgWorking(471) And &H1) = &H1 Then
            Form1.CB_Param_EnDisp_VTHD.Checked = True
        Else
            Form1.CB_Param_EnDisp_VTHD.Checked = False
        End If
        If (Form1.DevMemImgWorking(471) And &H2) = &H2 Then
            Form1.CB_Param_EnDisp_ATHD.Checked = True
        Else
            Form1.CB_Param_EnDisp_ATHD.Checked = False
        End If
        If (Form1.DevMemImgWorking(471) And &H4) = &H4 Then
            Form1.CB_Param_EnDisp_ML.Checked = True
        Else
            Form1.CB_Param_EnDisp_ML.Checked = False
        End If
        If (Form1.DevMemImgWorking(471) And &H8) = &H8 Then
            Form1.CB_Param_EnDisp_TP.Checked = True
        Else
            Form1.CB_Param_EnDisp_TP.Checked = False
        End If

        'Autoscroll
        If (Form1.DevMemImgWorking(29) And &H8) <> &H0 Then
            ' Bit 0x08 of the shared flag entry 29 drives auto scroll. This single button is
            ' checked or unchecked to match the bit. The <> 0 test gives the same result as
            ' comparing with the mask, because only one bit is kept.
            Form1.RB_Param_PDC_AutoScroll.Checked = True ' Auto Scroll ON
        Else
            Form1.RB_Param_PDC_AutoScroll.Checked = False ' Auto Scroll OFF
        End If

        ' Ratios and the motor-load value are stored across several entries.
        ' Convert_Array_To_Double is given the whole image and a starting index (5, 9, 17, 21 and
        ' 75 here). CStr then formats each result using the current culture's decimal separator.
        Form1.TB_AI_IC_PCTCR.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 5))           ' PCTCR TB page 3
        Form1.TB_AI_IC_SCTCR.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 9))           ' SCTCR TB page 3
        Form1.TB_AI_IC_PPTVR.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 17))          ' PPTVR TB page 3
        Form1.TB_AI_IC_SPTVR.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 21))          ' SPTVR TB page 3
        Form1.TB_Param_ML.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 75))             ' Motor Load TB page 3

        ' Entry 79 selects the power master mode with codes 1-6. Code 0 and anything above 6 show
        ' as amperes, the same as code 3.
        Select Case Form1.DevMemImgWorking(79)    ' Power Master Mode
            Case 1
                Form1.RB_AI_PS_VLL.Checked = True               ' Line to Line Voltage Mode
            Case 2
                Form1.RB_AI_PS_VLN.Checked = True               ' Line to Neutral Voltage Mode
            Case 3
                Form1.RB_AI_PS_A.Checked = True                 ' Amperes Mode
            Case 4
                Form1.RB_AI_PS_W.Checked = True                 ' Watts Mode
            Case 5
                Form1.RB_AI_PS_VA.Checked = True                ' VA Mode
            Case 6
                Form1.RB_AI_PS_VAR.Checked = True               ' VAR Mode
            Case Else
                Form1.RB_AI_PS_A.Checked = True                 ' Default Mode Amperes
        End Select

        'Hidden parameters
        Form1.TB_Scale_Hidden_CT_Pri_Turns.Text = CStr(Form1.DevMemImgWorking(478))
        ' Entries 478 and 479 are shown as raw numbers. Rated motor current and power are
        ' converted by Convert_Array_To_Single from indices 475 and 472, which are read in the
        ' reverse of their order in the image.
        Form1.TB_Scale_Hidden_DigInMode.Text = CStr(Form1.DevMemImgWorking(479))
        Form1.TB_Scale_Hidden_RatedMotorCurrent.Text = CStr(Convert_Array_To_Single(Form1.DevMemImgWorking, 475))
        Form1.TB_Scale_Hidden_RatedMotorPower.Text = CStr(Convert_Array_To_Single(Form1.DevMemImgWorking, 472))
        'Set Analog Outputs
        Select Case Form1.DevMemImgWorking(59)    ' Analog Out Ported Signal Source
            ' Entry 59 selects the analog-output source with codes 0-10, and codes above 10
            ' default to frequency, like code 0. Total power, which is code 11 for the display
            ' default above, has no button here and also falls to frequency.
            Case 0
                Form1.RB_AO_OS_F.Checked = True                 'Frequency
            Case 1
                Form1.RB_AO_OS_VLL.Checked = True               'Line to Line Voltage Mode
            Case 2
                Form1.RB_AO_OS_VLN.Checked = True               'Line to Neutral Voltage Mode
            Case 3
                Form1.RB_AO_OS_A.Checked = True                 'Amperes Mode
            Case 4
                Form1.RB_AO_OS_W.Checked = True                 'Watts Mode
            Case 5
                Form1.RB_AO_OS_VA.Checked = True                'VA Mode
            Case 6
                Form1.RB_AO_OS_VAR.Checked = True               'VAR Mode
            Case 7
                Form1.RB_AO_OS_PF.Checked = True                'PF Mode
            Case 8
                Form1.RB_AO_OS_VTHD.Checked = True              'VTHD Mode
            Case 9
                Form1.RB_AO_OS_ATHD.Checked = True              'ATHD Mode
            Case 10
                Form1.RB_AO_OS_ML.Checked = True                '. Motor Load
            Case Else
                Form1.RB_AO_OS_F.Checked = True                 'Default Mode Set to Frequency
        End Select

        ' Entry 60 selects the analog-output phase: codes 0-6 map to L1, L2, L3, max, average, min
        ' and total. Any other code shows as L1.
        Select Case Form1.DevMemImgWorking(60)    ' Analog Out Phase Selector
            Case 0
                Form1.RB_AO_PS_L1.Checked = True                ' L1 Selected
            Case 1
                Form1.RB_AO_PS_L2.Checked = True                ' L2 Selected
            Case 2
                Form1.RB_AO_PS_L3.Checked = True                ' L3 Selected
            Case 3
                Form1.RB_AO_PS_MAX.Checked = True               ' Max Selected
            Case 4
                Form1.RB_AO_PS_AVE.Checked = True               ' Ave Selected
            Case 5
                Form1.RB_AO_PS_MIN.Checked = True               ' Min Selected
            Case 6
                Form1.RB_AO_PS_TOT.Checked = True               ' Total Selected
            Case Else
                Form1.RB_AO_PS_L1.Checked = True                ' Default Selection L1
        End Select

        ' The two analog-output scale endpoints are read by Convert_Array_To_Double from indices
        ' 61 and 65.
        Form1.TB_AO_R_4.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 61))                ' AO 4 Low TB page 3
        Form1.TB_AO_R_20.Text = CStr(Convert_Array_To_Double(Form1.DevMemImgWorking, 65))               ' AO 20 Low TB page 3

        'Keep DevMemImg copy for Alarm Status Page
        For i = 83 To 462
            ' Copies entries 83-462, 380 in all, into DevMemImgWorkingAlarm starting at index 0,
            ' so alarm offset n equals image index n + 83. The alarm array must have room for
            ' indices 0-379. The copy must finish before the status tests below, because they read
            ' from it.
            Form1.DevMemImgWorkingAlarm(i - 83) = Form1.DevMemImgWorking(i)
        Next i

        ' The status tests are spaced 38 apart at offsets 29, 67, 105 and so on up to 371, that is
        ' 29 + 38k for alarms 1-10. Each test reads bit 0 of that offset. Example: alarm 1 reads
        ' alarm offset 29, which is image index 112. The And result is converted to Boolean, so
        ' any nonzero result shows the picture.
        If Form1.DevMemImgWorkingAlarm(29) And &H1 Then
            Form1.PicB_Alm_1_Stat.Visible = True
        Else
            Form1.PicB_Alm_1_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(67) And &H1 Then
            Form1.PicB_Alm_2_Stat.Visible = True
        Else
            Form1.PicB_Alm_2_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(105) And &H1 Then
            Form1.PicB_Alm_3_Stat.Visible = True
        Else
            Form1.PicB_Alm_3_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(143) And &H1 Then
            Form1.PicB_Alm_4_Stat.Visible = True
        Else
            Form1.PicB_Alm_4_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(181) And &H1 Then
            Form1.PicB_Alm_5_Stat.Visible = True
        Else
            Form1.PicB_Alm_5_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(219) And &H1 Then
            Form1.PicB_Alm_6_Stat.Visible = True
        Else
            Form1.PicB_Alm_6_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(257) And &H1 Then
            Form1.PicB_Alm_7_Stat.Visible = True
        Else
            Form1.PicB_Alm_7_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(295) And &H1 Then
            Form1.PicB_Alm_8_Stat.Visible = True
        Else
            Form1.PicB_Alm_8_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(333) And &H1 Then
            Form1.PicB_Alm_9_Stat.Visible = True
        Else
            Form1.PicB_Alm_9_Stat.Visible = False
        End If
        If Form1.DevMemImgWorkingAlarm(371) And &H1 Then
            Form1.PicB_Alm_10_Stat.Visible = True
        Else
            Form1.PicB_Alm_10_Stat.Visible = False
        End If

        'Transfer Alarm Parameters
        TransferDevMemImgWorkingToFormAlarm(Form1.AlarmNumber)

        'Response Times
        Select Case Form1.DevMemImgWorking(25)          ' Response Time Display (ms)
            ' Entries 25-28 each pick a response speed: 0, 1 and 2 mean fast, medium and slow, and
            ' any other value shows as very slow. This block reads entry 25 for the display.
            Case 0
                Form1.RB_Resp_D_Fast.Checked = True
            Case 1
                Form1.RB_Resp_D_Medium.Checked = True
            Case 2
                Form1.RB_Resp_D_Slow.Checked = True
            Case Else
                Form1.RB_Resp_D_Vslow.Checked = True
        End Select
        ' Entry 27 is read before entry 26, so the alarm-status group is set before the threshold
        ' group. The code mapping is the same as for the display.
        Select Case Form1.DevMemImgWorking(27)         ' Response Time Alarm Status (ms)
            Case 0
                Form1.RB_Resp_Alm_Fast.Checked = True
            Case 1
                Form1.RB_Resp_Alm_Medium.Checked = True
            Case 2
                Form1.RB_Resp_Alm_Slow.Checked = True
            Case Else
                Form1.RB_Resp_Alm_VSlow.Checked = True
        End Select
        ' Entry 26 sets the alarm-threshold speed with the same 0-2 codes and the very-slow
        ' default.
        Select Case Form1.DevMemImgWorking(26)        ' Response Time Alarm Threshhold (ms)
            Case 0
                Form1.RB_Resp_B_Fast.Checked = True
            Case 1
                Form1.RB_Resp_B_Medium.Checked = True
            Case 2
                Form1.RB_Resp_B_Slow.Checked = True
            Case Else
                Form1.RB_Resp_B_VSlow.Checked = True
        End Select
        ' Entry 28 sets the DAC response speed with the same 0-2 codes and the very-slow default.
        Select Case Form1.DevMemImgWorking(28)          ' Response DAC (ms)
            Case 0
                Form1.RB_Resp_Dac_Fast.Checked = True
            Case 1
                Form1.RB_Resp_Dac_Medium.Checked = True
            Case 2
                Form1.RB_Resp_Dac_Slow.Checked = True
            Case Else
                Form1.RB_Resp_Dac_VSlow.Checked = True
        End Select

        ' The output 1 on-delay in entry 463 goes through a descending ladder of thresholds, and
        ' the first test that passes wins. A value between two thresholds therefore lands on the
        ' lower option. Each button name is half its threshold, so 240 selects _120 and 1 selects
        ' _0_5. Example: 100 is below 120 but at least 90, so _45 is chosen; 0 falls through to
        ' _0.
        If Form1.DevMemImgWorking(463) >= 240 Then
            Form1.RB_Resp_OP1_On_120.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 180 Then
            Form1.RB_Resp_OP1_On_90.Checked = True

        ElseIf Form1.DevMemImgWorking(463) >= 140 Then
            Form1.RB_Resp_OP1_On_70.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 120 Then
            Form1.RB_Resp_OP1_On_60.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 90 Then
            Form1.RB_Resp_OP1_On_45.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 60 Then
            Form1.RB_Resp_OP1_On_30.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 40 Then
            Form1.RB_Resp_OP1_On_20.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 30 Then
            Form1.RB_Resp_OP1_On_15.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 20 Then
            Form1.RB_Resp_OP1_On_10.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 10 Then
            Form1.RB_Resp_OP1_On_5.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 4 Then
            Form1.RB_Resp_OP1_On_2.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 2 Then
            Form1.RB_Resp_OP1_On_1.Checked = True
        ElseIf Form1.DevMemImgWorking(463) >= 1 Then
            Form1.RB_Resp_OP1_On_0_5.Checked = True
        Else
            Form1.RB_Resp_OP1_On_0.Checked = True
        End If

        ' Same ladder for the output 1 off-delay in entry 464. Values round down to the next
        ' threshold, so 239 selects _90 and 3 selects _1.
        If Form1.DevMemImgWorking(464) >= 240 Then
            Form1.RB_Resp_OP1_Off_120.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 180 Then
            Form1.RB_Resp_OP1_Off_90.Checked = True

        ElseIf Form1.DevMemImgWorking(464) >= 140 Then
            Form1.RB_Resp_OP1_Off_70.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 120 Then
            Form1.RB_Resp_OP1_Off_60.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 90 Then
            Form1.RB_Resp_OP1_Off_45.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 60 Then
            Form1.RB_Resp_OP1_Off_30.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 40 Then
            Form1.RB_Resp_OP1_Off_20.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 30 Then
            Form1.RB_Resp_OP1_Off_15.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 20 Then
            Form1.RB_Resp_OP1_Off_10.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 10 Then
            Form1.RB_Resp_OP1_Off_5.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 4 Then
            Form1.RB_Resp_OP1_Off_2.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 2 Then
            Form1.RB_Resp_OP1_Off_1.Checked = True
        ElseIf Form1.DevMemImgWorking(464) >= 1 Then
            Form1.RB_Resp_OP1_Off_0_5.Checked = True
        Else
            Form1.RB_Resp_OP1_Off_0.Checked = True
        End If

        ' Same ladder for the output 2 on-delay in entry 465.
        If Form1.DevMemImgWorking(465) >= 240 Then
            Form1.RB_Resp_OP2_On_120.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 180 Then
            Form1.RB_Resp_OP2_On_90.Checked = True

        ElseIf Form1.DevMemImgWorking(465) >= 140 Then
            Form1.RB_Resp_OP2_On_70.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 120 Then
            Form1.RB_Resp_OP2_On_60.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 90 Then
            Form1.RB_Resp_OP2_On_45.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 60 Then
            Form1.RB_Resp_OP2_On_30.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 40 Then
            Form1.RB_Resp_OP2_On_20.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 30 Then
            Form1.RB_Resp_OP2_On_15.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 20 Then
            Form1.RB_Resp_OP2_On_10.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 10 Then
            Form1.RB_Resp_OP2_On_5.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 4 Then
            Form1.RB_Resp_OP2_On_2.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 2 Then
            Form1.RB_Resp_OP2_On_1.Checked = True
        ElseIf Form1.DevMemImgWorking(465) >= 1 Then
            Form1.RB_Resp_OP2_On_0_5.Checked = True
        Else
            Form1.RB_Resp_OP2_On_0.Checked = True
        End If

        ' Same ladder for the output 2 off-delay in entry 466.
        If Form1.DevMemImgWorking(466) >= 240 Then
            Form1.RB_Resp_OP2_Off_120.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 180 Then
            Form1.RB_Resp_OP2_Off_90.Checked = True

        ElseIf Form1.DevMemImgWorking(466) >= 140 Then
            Form1.RB_Resp_OP2_Off_70.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 120 Then
            Form1.RB_Resp_OP2_Off_60.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 90 Then
            Form1.RB_Resp_OP2_Off_45.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 60 Then
            Form1.RB_Resp_OP2_Off_30.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 40 Then
            Form1.RB_Resp_OP2_Off_20.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 30 Then
            Form1.RB_Resp_OP2_Off_15.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 20 Then
            Form1.RB_Resp_OP2_Off_10.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 10 Then
            Form1.RB_Resp_OP2_Off_5.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 4 Then
            Form1.RB_Resp_OP2_Off_2.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 2 Then
            Form1.RB_Resp_OP2_Off_1.Checked = True
        ElseIf Form1.DevMemImgWorking(466) >= 1 Then
            Form1.RB_Resp_OP2_Off_0_5.Checked = True
        Else
            Form1.RB_Resp_OP2_Off_0.Checked = True
        End If

        'Set Modbus RTU Configurations
        Form1.TB_Mod_Rtu_SlaveID.Text = CStr(Form1.DevMemImgWorking(72))           ' Modbus RTU SLAVE ID
        ' Baud-rate and parity codes are used directly as list indexes, with no default applied as
        ' in the radio groups. Entry 73 must be a valid index into LB_Mod_Rtu_BaudRate's items,
        ' and entry 74 into LB_Mod_Rtu_Parity's.
        Form1.LB_Mod_Rtu_BaudRate.SelectedIndex = Form1.DevMemImgWorking(73)           ' Baud Rate 0=.96Kb, 1= 1.92Kb, 2= 3.84Kb
        Form1.LB_Mod_Rtu_Parity.SelectedIndex = Form1.DevMemImgWorking(74)           ' Parity 0=even, 1=no 2=odd

        'Set Remote Dispaly
        If (Form1.DevMemImgWorking(29) And &H20) > 0 Then
            ' Bit 0x20 of the shared flag entry 29 chooses the remote-display path. The > 0 test
            ' matches comparing with 0x20, because only that bit survives the mask.
            Form1.RB_Modbus_RC_Modbus2Display.Checked = True
        Else
            Form1.RB_Modbus_RC_IP2Modbus.Checked = True
        End If

        'Reset Test Mode display to false
        Form1.CB_Disp_TestMode.Checked = False
        ' Test mode is cleared just before this, whatever the image holds.
        ' RB_Param_PDC_Units_Update runs last, after every units radio button above has been set
        ' from the image.
        RB_Param_PDC_Units_Update()
    End Sub

End Module
