' Fills the controls of Form1 from Form1.DevMemImgWorking, an indexed image of device settings. It
' decodes single code values, packed bit fields, two-byte little-endian numbers, and multi-byte
' values read through Convert_Array_To_Double and Convert_Array_To_Single.
' TransferDevMemImgWorkingToForm walks the image in groups: general setup, display parameters with
' their decimals and units, analog input and output, alarms, response times and delays, and serial
' settings. It reads the image but writes only to controls and to Form1.DevMemImgWorkingAlarm. The
' alarm ranges are copied into DevMemImgWorkingAlarm before the ten alarm indicators are read from
' that copy and before TransferDevMemImgWorkingToFormAlarm runs. RB_Param_PDC_Units_Update is
' called only after every unit and decimal-point button has been set, and every Select Case maps
' unknown codes to a fixed default button.
Partial Module Functions


    ''' <summary>
    ''' The groups run in a fixed order that matters in two places: the alarm copy must stay ahead
    ''' of the status-indicator checks and the alarm call, and the units update must stay after all
    ''' unit and decimal settings. Bytes 29 and 30 are shared flag bytes whose bits are read by
    ''' groups far apart. Byte 29 uses bits 0, 1, 3, 5, 6 and 7, and byte 30 uses bits 0, 1 and 2,
    ''' so any new bit must be checked against all of those readers.
    ''' </summary>
    Public Sub TransferDevMemImgWorkingToForm()

        ' Loop index for the two alarm copy loops.
        Dim I3 As Integer
        ' Scratch value reused for the intensity percentages and the two-byte bar limits; a Long
        ' holds any 16-bit combination without overflow.
        Dim L1 As Long


        ' Bit 0x40 of shared flag byte 29 picks the CT wiring: set selects 1 CT, clear selects 3
        ' CT.
        If ((Form1.DevMemImgWorking(29) And &H40) = &H40) Then
            Form1.RB_Gen_Net_1_CT.Checked = True
        Else
            Form1.RB_Gen_Net_3_CT.Checked = True
        End If


        ' Byte 0 holds the network type: 0 is 1 phase, 1 is 2 phase, and every other value, not
        ' only 2, falls to 3 phase.
        Select Case Form1.DevMemImgWorking(0)
            Case 0
                Form1.RB_Gen_Net_1_Phase.Checked = True
            Case 1
                Form1.RB_Gen_Net_2_Phase.Checked = True
            Case Else
                Form1.RB_Gen_Net_3_Phase.Checked = True
        End Select


        ' Byte 69 codes 0 to 3 select Off, Red, Green or White; any other code also selects Off,
        ' the same as 0.
        Select Case Form1.DevMemImgWorking(69)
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


        ' Bytes 70 (low) and 71 (high) form a 16-bit value that is scaled to a percent by dividing
        ' by 656. The / operator divides as floating point, and the assignment to Long rounds the
        ' result. For example, bytes 32 and 128 give 32 + 32768 = 32800, and 32800 / 656 = 50,
        ' shown as 50%; the full 65535 gives 99.9, which rounds to 100.
        L1 = (Form1.DevMemImgWorking(70) + Form1.DevMemImgWorking(71) * 256) / 656
        ' Caps the percentage at 100 before it reaches the track bar, so a larger stored value
        ' cannot push Value past that point.
        If (L1 > 100) Then
            L1 = 100
        End If
        Form1.Track_Gen_Intensity.Value = L1
        Form1.Lab_Gen_Intensity.Text = Format(L1, "") + "%"

        ' Same decoding as the intensity above, taken from bytes 81 and 82, for the alarm
        ' intensity track bar and its label.
        L1 = (Form1.DevMemImgWorking(81) + Form1.DevMemImgWorking(82) * 256) / 656
        If (L1 > 100) Then
            L1 = 100
        End If
        Form1.Track_Gen_Alarm_Intensity.Value = L1
        Form1.Lab_Gen_Alarm_Intensity.Text = Format(L1, "") + "%"

        ' The low two bits of byte 29 encode the energy mode: 3 gives kVAh and 1 gives kWh. Both 0
        ' and 2 give Off, because 2 matches neither test.
        If ((Form1.DevMemImgWorking(29) And &H3) = &H3) Then
            Form1.RB_Gen_Energy_KVAH.Checked = True
        ElseIf ((Form1.DevMemImgWorking(29) And &H3) = &H1) Then
            Form1.RB_Gen_Energy_KWH.Checked = True
        Else
            Form1.RB_Gen_Energy_Off.Checked = True
        End If


        ' Byte 80 bits 0, 1 and 2 set the contact type of outputs 1, 2 and 3 in turn: a set bit
        ' selects NC and a clear bit NO. Each output is tested on its own bit, so any mix is
        ' possible.
        If ((Form1.DevMemImgWorking(80) And &H1) = &H1) Then
            Form1.RB_Gen_Dout_1_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_1_NO.Checked = True
        End If

        If ((Form1.DevMemImgWorking(80) And &H2) = &H2) Then
            Form1.RB_Gen_Dout_2_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_2_NO.Checked = True
        End If

        If ((Form1.DevMemImgWorking(80) And &H4) = &H4) Then
            Form1.RB_Gen_Dout_3_NC.Checked = True
        Else
            Form1.RB_Gen_Dout_3_NO.Checked = True
        End If


        ' Byte 31 is an index 0 to 11 into the default display parameter list; values above 11
        ' fall back to Hz, like 0. This list differs from the analog output list at byte 59, where
        ' 11 means HP rather than TP.
        Select Case Form1.DevMemImgWorking(31)
            Case 0
                Form1.RB_Param_PDC_Def_Hz.Checked = True
            Case 1
                Form1.RB_Param_PDC_Def_VLL.Checked = True
            Case 2
                Form1.RB_Param_PDC_Def_VLN.Checked = True
            Case 3
                Form1.RB_Param_PDC_Def_A.Checked = True
            Case 4
                Form1.RB_Param_PDC_Def_W.Checked = True
            Case 5
                Form1.RB_Param_PDC_Def_VA.Checked = True
            Case 6
                Form1.RB_Param_PDC_Def_VAR.Checked = True
            Case 7
                Form1.RB_Param_PDC_Def_PF.Checked = True
            Case 8
                Form1.RB_Param_PDC_Def_VTHD.Checked = True
            Case 9
                Form1.RB_Param_PDC_Def_ATHD.Checked = True
            Case 10
                Form1.RB_Param_PDC_Def_ML.Checked = True
            Case 11
                Form1.RB_Param_PDC_Def_TP.Checked = True
            Case Else
                Form1.RB_Param_PDC_Def_Hz.Checked = True
        End Select


        ' Byte 467 packs two fields. Its low two bits choose the TP units: 1 gives TW, 2 TVA and 3
        ' TVAr, and 0 also gives TVA.
        Select Case Form1.DevMemImgWorking(467) And &H3
            Case 1
                Form1.RB_Param_PDC_Units_TW.Checked = True
            Case 2
                Form1.RB_Param_PDC_Units_TVA.Checked = True
            Case 3
                Form1.RB_Param_PDC_Units_TVAr.Checked = True
            Case Else
                Form1.RB_Param_PDC_Units_TVA.Checked = True
        End Select


        ' Bits 2 and 3 of byte 467 give the TP decimal places. The masked value is not shifted, so
        ' it is compared with 0, 4 and 8, and Case Else only catches 12, meaning 3 places. For
        ' example, byte 0x0E masks to 0x0C here (3 places) and to 2 in the units test above (TVA).
        Select Case Form1.DevMemImgWorking(467) And &HC
            Case 0
                Form1.RB_Param_PDC_DP_0_TP.Checked = True
            Case 4
                Form1.RB_Param_PDC_DP_1_TP.Checked = True
            Case 8
                Form1.RB_Param_PDC_DP_2_TP.Checked = True
            Case Else
                Form1.RB_Param_PDC_DP_3_TP.Checked = True
        End Select

        '-----------------------------------------------------------------------

        L1 = Form1.DevMemImgWorking(37) + (Form1.DevMemImgWorking(38) * 256)
        ' Bar limits are 16-bit little-endian pairs, low byte first, so bytes 16 and 39 give 16 +
        ' 39 * 256 = 10000. The pairs for Hz through VAR and for PF through ML sit in bytes 37 to
        ' 58, and the Text assignment turns the Long into its decimal string.
        Form1.TB_Param_PDC_Bar_Hz.Text = L1

        L1 = Form1.DevMemImgWorking(39) + (Form1.DevMemImgWorking(40) * 256)
        Form1.TB_Param_PDC_Bar_VLL.Text = L1

        L1 = Form1.DevMemImgWorking(41) + (Form1.DevMemImgWorking(42) * 256)
        Form1.TB_Param_PDC_Bar_VLN.Text = L1

        L1 = Form1.DevMemImgWorking(43) + (Form1.DevMemImgWorking(44) * 256)
        Form1.TB_Param_PDC_Bar_A.Text = L1

        L1 = Form1.DevMemImgWorking(45) + (Form1.DevMemImgWorking(46) * 256)
        Form1.TB_Param_PDC_Bar_W.Text = L1

        L1 = Form1.DevMemImgWorking(47) + (Form1.DevMemImgWorking(48) * 256)
        Form1.TB_Param_PDC_Bar_VA.Text = L1

        L1 = Form1.DevMemImgWorking(49) + (Form1.DevMemImgWorking(50) * 256)
        Form1.TB_Param_PDC_Bar_VAR.Text = L1

        ' The TP pair sits apart, at bytes 468 and 469, but is filled here in form order, between
        ' VAR and PF.
        L1 = Form1.DevMemImgWorking(468) + (Form1.DevMemImgWorking(469) * 256)
        Form1.TB_Param_PDC_Bar_TP.Text = L1

        L1 = Form1.DevMemImgWorking(51) + (Form1.DevMemImgWorking(52) * 256)
        Form1.TB_Param_PDC_Bar_PF.Text = L1

        L1 = Form1.DevMemImgWorking(53) + (Form1.DevMemImgWorking(54) * 256)
        Form1.TB_Param_PDC_Bar_VTHD.Text = L1

        L1 = Form1.DevMemImgWorking(55) + (Form1.DevMemImgWorking(56) * 256)
        Form1.TB_Param_PDC_Bar_ATHD.Text = L1

        L1 = Form1.DevMemImgWorking(57) + (Form1.DevMemImgWorking(58) * 256)
        Form1.TB_Param_PDC_Bar_ML.Text = L1

        '-----------------------------------------------------------------------

        If ((Form1.DevMemImgWorking(32) And &H2) = &H2) Then
            ' Byte 32 bits 1 and 0 form a two-bit count of Hz decimal places, with the outer test
            ' as the high bit and this inner test as the low bit. The value (byte And 3), 0 to 3,
            ' therefore selects DP_0 to DP_3; for example, bit 1 set and bit 0 clear gives 2.
            If ((Form1.DevMemImgWorking(32) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_3_Hz.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_Hz.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(32) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_1_Hz.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_Hz.Checked = True
            End If
        End If

        ' Bits 5 and 4 of byte 32 hold the VLL decimal places, read high bit first: 0x20 alone
        ' gives 2 and both bits give 3.
        If ((Form1.DevMemImgWorking(32) And &H20) = &H20) Then
            If ((Form1.DevMemImgWorking(32) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_3_VLL.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VLL.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(32) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_1_VLL.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VLL.Checked = True
            End If
        End If

        ' Bits 7 and 6 of byte 32 choose the VLL unit prefix. 0x80 is tested first, so it wins if
        ' both are set; with neither set, the plain unit is chosen.
        If ((Form1.DevMemImgWorking(32) And &H80) = &H80) Then
            Form1.RB_Param_PDC_Units_MVLL.Checked = True
        ElseIf ((Form1.DevMemImgWorking(32) And &H40) = &H40) Then
            Form1.RB_Param_PDC_Units_KVLL.Checked = True
        Else
            Form1.RB_Param_PDC_Units_VLL.Checked = True
        End If

        ' Byte 33 packs the VLN and A settings: bits 1-0 hold the VLN decimals, bits 3-2 the VLN
        ' prefix, bits 5-4 the A decimals and bits 7-6 the A prefix, all decoded as for byte 32.
        If ((Form1.DevMemImgWorking(33) And &H2) = &H2) Then
            If ((Form1.DevMemImgWorking(33) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_3_VLN.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VLN.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(33) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_1_VLN.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VLN.Checked = True
            End If
        End If

        ' The mega bit 0x8 is checked before the kilo bit 0x4, so both set reads as MVLN.
        If ((Form1.DevMemImgWorking(33) And &H8) = &H8) Then
            Form1.RB_Param_PDC_Units_MVLN.Checked = True
        ElseIf ((Form1.DevMemImgWorking(33) And &H4) = &H4) Then
            Form1.RB_Param_PDC_Units_KVLN.Checked = True
        Else
            Form1.RB_Param_PDC_Units_VLN.Checked = True
        End If


        ' A decimal places come from bits 5 and 4 of byte 33; 0x10 alone gives 1.
        If ((Form1.DevMemImgWorking(33) And &H20) = &H20) Then
            If ((Form1.DevMemImgWorking(33) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_3_A.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_A.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(33) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_1_A.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_A.Checked = True
            End If
        End If

        ' Bit 7 overrides bit 6 for the current prefix, as for the voltage prefixes.
        If ((Form1.DevMemImgWorking(33) And &H80) = &H80) Then
            Form1.RB_Param_PDC_Units_MA.Checked = True
        ElseIf ((Form1.DevMemImgWorking(33) And &H40) = &H40) Then
            Form1.RB_Param_PDC_Units_KA.Checked = True
        Else
            Form1.RB_Param_PDC_Units_A.Checked = True
        End If


        ' Byte 34 uses the same four two-bit fields for W (bits 1-0 decimals, bits 3-2 prefix) and
        ' for VA (bits 5-4 decimals, bits 7-6 prefix).
        If ((Form1.DevMemImgWorking(34) And &H2) = &H2) Then
            If ((Form1.DevMemImgWorking(34) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_3_W.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_W.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(34) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_1_W.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_W.Checked = True
            End If
        End If

        ' The mega bit is tested before the kilo bit, so both set gives MW.
        If ((Form1.DevMemImgWorking(34) And &H8) = &H8) Then
            Form1.RB_Param_PDC_Units_MW.Checked = True
        ElseIf ((Form1.DevMemImgWorking(34) And &H4) = &H4) Then
            Form1.RB_Param_PDC_Units_KW.Checked = True
        Else
            Form1.RB_Param_PDC_Units_W.Checked = True
        End If


        ' VA decimal places come from bits 5 and 4 of byte 34.
        If ((Form1.DevMemImgWorking(34) And &H20) = &H20) Then
            If ((Form1.DevMemImgWorking(34) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_3_VA.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VA.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(34) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_1_VA.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VA.Checked = True
            End If
        End If

        ' The VA prefix gives mega precedence over kilo, as for W.
        If ((Form1.DevMemImgWorking(34) And &H80) = &H80) Then
            Form1.RB_Param_PDC_Units_MVA.Checked = True
        ElseIf ((Form1.DevMemImgWorking(34) And &H40) = &H40) Then
            Form1.RB_Param_PDC_Units_KVA.Checked = True
        Else
            Form1.RB_Param_PDC_Units_VA.Checked = True
        End If


        ' Byte 35 holds the VAR decimals in bits 1-0 and the VAR prefix in bits 3-2, while bits
        ' 5-4 hold the PF decimals. PF has no prefix here, so bits 7 and 6 of this byte are not
        ' read.
        If ((Form1.DevMemImgWorking(35) And &H2) = &H2) Then
            If (Form1.DevMemImgWorking(35) And &H1) = &H1 Then
                Form1.RB_Param_PDC_DP_3_VAR.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VAR.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(35) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_1_VAR.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VAR.Checked = True
            End If
        End If

        ' Both prefix bits set reads as MVAR, because 0x8 is tested first.
        If ((Form1.DevMemImgWorking(35) And &H8) = &H8) Then
            Form1.RB_Param_PDC_Units_MVAR.Checked = True
        ElseIf ((Form1.DevMemImgWorking(35) And &H4) = &H4) Then
            Form1.RB_Param_PDC_Units_KVAR.Checked = True
        Else
            Form1.RB_Param_PDC_Units_VAR.Checked = True
        End If


        ' PF decimal places come from bits 5 and 4 of byte 35; 0x10 alone gives 1.
        If ((Form1.DevMemImgWorking(35) And &H20) = &H20) Then
            If ((Form1.DevMemImgWorking(35) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_3_PF.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_PF.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(35) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_1_PF.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_PF.Checked = True
            End If
        End If


        ' Byte 36 holds only decimal counts, two bits each: VTHD in bits 1-0, ATHD in bits 3-2 and
        ' ML in bits 5-4. Bits 7 and 6 are not read.
        If ((Form1.DevMemImgWorking(36) And &H2) = &H2) Then
            If ((Form1.DevMemImgWorking(36) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_3_VTHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_VTHD.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(36) And &H1) = &H1) Then
                Form1.RB_Param_PDC_DP_1_VTHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_VTHD.Checked = True
            End If
        End If


        ' ATHD uses 0x8 as the high bit and 0x4 as the low bit, so a byte 36 of 0x0C gives 3
        ' places.
        If ((Form1.DevMemImgWorking(36) And &H8) = &H8) Then
            If ((Form1.DevMemImgWorking(36) And &H4) = &H4) Then
                Form1.RB_Param_PDC_DP_3_ATHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_ATHD.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(36) And &H4) = &H4) Then
                Form1.RB_Param_PDC_DP_1_ATHD.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_ATHD.Checked = True
            End If
        End If


        ' ML decimals come from bits 5 and 4, the last field read from byte 36.
        If (Form1.DevMemImgWorking(36) And &H20) = &H20 Then
            If ((Form1.DevMemImgWorking(36) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_3_ML.Checked = True
            Else
                Form1.RB_Param_PDC_DP_2_ML.Checked = True
            End If
        Else
            If ((Form1.DevMemImgWorking(36) And &H10) = &H10) Then
                Form1.RB_Param_PDC_DP_1_ML.Checked = True
            Else
                Form1.RB_Param_PDC_DP_0_ML.Checked = True
            End If
        End If





        ' Bytes 470 and 471 are display-enable masks. Bits 0 to 7 of byte 470 cover Hz, VLL, VLN,
        ' A, W, VA, VAR and PF, and bits 0 to 3 of byte 471 cover VTHD, ATHD, ML and TP. Each box
        ' is set both ways, so a box left checked from an earlier image is cleared when its bit is
        ' 0.
        If (Form1.DevMemImgWorking(470) And &H1) = &H1 Then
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

        ' The second mask byte continues the same order; bits 4 to 7 of byte 471 are not read.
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


        ' TP, at bit 3 of byte 471, ends the display-enable list, though its bar limit was filled
        ' between VAR and PF.
        If (Form1.DevMemImgWorking(471) And &H8) = &H8 Then
            Form1.CB_Param_EnDisp_TP.Checked = True
        Else
            Form1.CB_Param_EnDisp_TP.Checked = False
        End If

        '---------------------------------------------------------------

        If ((Form1.DevMemImgWorking(29) And &H8) <> &H0) Then
            ' Bit 3 of byte 29 drives auto scroll. The integer 1 or 0 converts to True or False on
            ' assignment to Checked, the same as the Boolean forms used elsewhere.
            Form1.RB_Param_PDC_AutoScroll.Checked = 1
        Else
            Form1.RB_Param_PDC_AutoScroll.Checked = 0
        End If



        '---------------------------------------------------------------

        Form1.TB_AI_IC_PCTCR.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 5)

        ' These boxes, like the primary CT box above, show the result of Convert_Array_To_Double
        ' read from the image at starting indices 5, 9, 17, 21 and 75, converted to string on
        ' assignment.
        Form1.TB_AI_IC_SCTCR.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 9)

        Form1.TB_AI_IC_PPTVR.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 17)

        Form1.TB_AI_IC_SPTVR.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 21)

        Form1.TB_Param_ML.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 75)

        '-----------------------------------------------------------------------

        Select Case (Form1.DevMemImgWorking(79))
            ' Byte 79 codes 1 to 7 pick the analog input source; 0 and codes above 7 both fall
            ' back to A, the same as code 3.
            Case 1
                Form1.RB_AI_PS_VLL.Checked = True
            Case 2
                Form1.RB_AI_PS_VLN.Checked = True
            Case 3
                Form1.RB_AI_PS_A.Checked = True
            Case 4
                Form1.RB_AI_PS_W.Checked = True
            Case 5
                Form1.RB_AI_PS_VA.Checked = True
            Case 6
                Form1.RB_AI_PS_VAR.Checked = True
            Case 7
                Form1.RB_AI_PS_HP.Checked = True
            Case Else
                Form1.RB_AI_PS_A.Checked = True
        End Select

        '-----------------------------------------------------------------------

        If ((Form1.DevMemImgWorking(30) And &H2) <> &H0) Then
            ' Byte 30 bits 1 and 0 and byte 29 bit 7 feed the three analog input alarm boxes. Each
            ' is a separate flag, so any combination can show.
            Form1.CB_AI_AS_Dig.Checked = 1
        Else
            Form1.CB_AI_AS_Dig.Checked = 0
        End If
        If ((Form1.DevMemImgWorking(29) And &H80) <> &H0) Then
            Form1.CB_AI_AS_Over.Checked = True
        Else
            Form1.CB_AI_AS_Over.Checked = False
        End If
        If ((Form1.DevMemImgWorking(30) And &H1) <> &H0) Then
            Form1.CB_AI_AS_Under.Checked = 1
        Else
            Form1.CB_AI_AS_Under.Checked = 0
        End If
        '-----------------------------------------------------------------------

        Form1.TB_Scale_Hidden_CT_Pri_Turns.Text = Form1.DevMemImgWorking(478)

        ' Bytes 478 and 479 go to their boxes as plain numbers, while the rated current and power
        ' come from Convert_Array_To_Single at indices 475 and 472.
        Form1.TB_Scale_Hidden_DigInMode.Text = Form1.DevMemImgWorking(479)

        Form1.TB_Scale_Hidden_RatedMotorCurrent.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 475)

        Form1.TB_Scale_Hidden_RatedMotorPower.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 472)
        '-----------------------------------------------------------------------

        Select Case (Form1.DevMemImgWorking(59))
            ' Byte 59 picks the analog output source by code 0 to 11; codes above 11 fall back to
            ' F, like 0.
            Case 0
                Form1.RB_AO_OS_F.Checked = True
            Case 1
                Form1.RB_AO_OS_VLL.Checked = True
            Case 2
                Form1.RB_AO_OS_VLN.Checked = True
            Case 3
                Form1.RB_AO_OS_A.Checked = True
            Case 4
                Form1.RB_AO_OS_W.Checked = True
            Case 5
                Form1.RB_AO_OS_VA.Checked = True
            Case 6
                Form1.RB_AO_OS_VAR.Checked = True
            Case 7
                Form1.RB_AO_OS_PF.Checked = True
            Case 8
                Form1.RB_AO_OS_VTHD.Checked = True
            Case 9
                Form1.RB_AO_OS_ATHD.Checked = True
            Case 10
                Form1.RB_AO_OS_ML.Checked = True
            Case 11
                Form1.RB_AO_OS_HP.Checked = True
            Case Else
                Form1.RB_AO_OS_F.Checked = True
        End Select

        '-----------------------------------------------------------------------

        Select Case (Form1.DevMemImgWorking(60))
            ' Byte 60 picks the phase selection 0 to 6 in the order L1, L2, L3, MAX, AVE, MIN,
            ' TOT; other codes fall back to L1.
            Case 0
                Form1.RB_AO_PS_L1.Checked = True
            Case 1
                Form1.RB_AO_PS_L2.Checked = True
            Case 2
                Form1.RB_AO_PS_L3.Checked = True
            Case 3
                Form1.RB_AO_PS_MAX.Checked = True
            Case 4
                Form1.RB_AO_PS_AVE.Checked = True
            Case 5
                Form1.RB_AO_PS_MIN.Checked = True
            Case 6
                Form1.RB_AO_PS_TOT.Checked = True
            Case Else
                Form1.RB_AO_PS_L1.Checked = True
        End Select

        '-----------------------------------------------------------------------

        Form1.TB_AO_R_4.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 61)

        ' The range end values come from Convert_Array_To_Double at indices 61 and 65, the same
        ' helper used for the input ratios.
        Form1.TB_AO_R_20.Text = Convert_Array_To_Double(Form1.DevMemImgWorking, 65)


        'Transfer alarms
        For I3 = &H53 To &H1CE
            ' Copies indices 0x53 to 0x1CE (83 to 462, 380 entries) and then 0x1E2 to 0x1F5 (482
            ' to 501, 20 entries) into DevMemImgWorkingAlarm at the same indices. Indices 463 to
            ' 481 in between are not copied; this method reads them directly from DevMemImgWorking
            ' for the delays, TP fields, enable masks and the values shown in the hidden boxes.
            Form1.DevMemImgWorkingAlarm(I3) = Form1.DevMemImgWorking(I3)
        Next
        For I3 = &H1E2 To &H1F5
            Form1.DevMemImgWorkingAlarm(I3) = Form1.DevMemImgWorking(I3)
        Next

        ' The ten alarm indicators read bit 0 of the copied image at 112, 150, 188 and so on, 38
        ' indices apart, up to 454. All of these lie inside the first copied range, which is why
        ' the copy must come first. A set bit makes the picture visible, with 1 and 0 converting
        ' to True and False.
        If ((Form1.DevMemImgWorkingAlarm(112) And &H1) > 0) Then
            Form1.PicB_Alm_1_Stat.Visible = 1
        Else
            Form1.PicB_Alm_1_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(150) And &H1) > 0) Then
            Form1.PicB_Alm_2_Stat.Visible = 1
        Else
            Form1.PicB_Alm_2_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(188) And &H1) > 0) Then
            Form1.PicB_Alm_3_Stat.Visible = 1
        Else
            Form1.PicB_Alm_3_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(226) And &H1) > 0) Then
            Form1.PicB_Alm_4_Stat.Visible = 1
        Else
            Form1.PicB_Alm_4_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(264) And &H1) > 0) Then
            Form1.PicB_Alm_5_Stat.Visible = 1
        Else
            Form1.PicB_Alm_5_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(302) And &H1) > 0) Then
            Form1.PicB_Alm_6_Stat.Visible = 1
        Else
            Form1.PicB_Alm_6_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(340) And &H1) > 0) Then
            Form1.PicB_Alm_7_Stat.Visible = 1
        Else
            Form1.PicB_Alm_7_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(378) And &H1) > 0) Then
            Form1.PicB_Alm_8_Stat.Visible = 1
        Else
            Form1.PicB_Alm_8_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(416) And &H1) > 0) Then
            Form1.PicB_Alm_9_Stat.Visible = 1
        Else
            Form1.PicB_Alm_9_Stat.Visible = 0
        End If
        If ((Form1.DevMemImgWorkingAlarm(454) And &H1) > 0) Then
            Form1.PicB_Alm_10_Stat.Visible = 1
        Else
            Form1.PicB_Alm_10_Stat.Visible = 0
        End If



        ' Called only after DevMemImgWorkingAlarm has been refreshed above, with Form1.AlarmNumber
        ' passed as is.
        TransferDevMemImgWorkingToFormAlarm(Form1.AlarmNumber)


        '-----------------------------------------------------------------------

        Select Case (Form1.DevMemImgWorking(25))
            ' Response speeds use bytes 25, 27, 26 and 28 for the D, Alarm, B and Dac groups. Each
            ' code maps 0 to fast, 1 to medium and 2 to slow, and any other value to very slow.
            Case 0
                Form1.RB_Resp_D_Fast.Checked = True
            Case 1
                Form1.RB_Resp_D_Medium.Checked = True
            Case 2
                Form1.RB_Resp_D_Slow.Checked = True
            Case Else
                Form1.RB_Resp_D_Vslow.Checked = True
        End Select

        Select Case (Form1.DevMemImgWorking(27))
            Case 0
                Form1.RB_Resp_Alm_Fast.Checked = True
            Case 1
                Form1.RB_Resp_Alm_Medium.Checked = True
            Case 2
                Form1.RB_Resp_Alm_Slow.Checked = True
            Case Else
                Form1.RB_Resp_Alm_VSlow.Checked = True
        End Select

        Select Case (Form1.DevMemImgWorking(26))
            Case 0
                Form1.RB_Resp_B_Fast.Checked = True
            Case 1
                Form1.RB_Resp_B_Medium.Checked = True
            Case 2
                Form1.RB_Resp_B_Slow.Checked = True
            Case Else
                Form1.RB_Resp_B_VSlow.Checked = True
        End Select


        Select Case (Form1.DevMemImgWorking(28))
            Case 0
                Form1.RB_Resp_Dac_Fast.Checked = True
            Case 1
                Form1.RB_Resp_Dac_Medium.Checked = True
            Case 2
                Form1.RB_Resp_Dac_Slow.Checked = True
            Case Else
                Form1.RB_Resp_Dac_VSlow.Checked = True
        End Select

        '-----

        If (Form1.DevMemImgWorking(463) >= 240) Then
            ' Byte 463 is matched against a descending ladder of thresholds and selects the first
            ' one it reaches, so values between thresholds round down; each threshold is twice the
            ' number in the button name. For example, 100 fails 240, 180, 140 and 120, passes 90,
            ' and selects On_45. A value of 0 selects On_0, and 255 selects On_120.
            Form1.RB_Resp_OP1_On_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 180) Then
            Form1.RB_Resp_OP1_On_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 140) Then
            Form1.RB_Resp_OP1_On_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 120) Then
            Form1.RB_Resp_OP1_On_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 90) Then
            Form1.RB_Resp_OP1_On_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 60) Then
            Form1.RB_Resp_OP1_On_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 40) Then
            Form1.RB_Resp_OP1_On_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 30) Then
            Form1.RB_Resp_OP1_On_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 20) Then
            Form1.RB_Resp_OP1_On_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 10) Then
            Form1.RB_Resp_OP1_On_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 4) Then
            Form1.RB_Resp_OP1_On_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 2) Then
            Form1.RB_Resp_OP1_On_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(463) >= 1) Then
            Form1.RB_Resp_OP1_On_0_5.Checked = True
        Else
            Form1.RB_Resp_OP1_On_0.Checked = True
        End If

        If (Form1.DevMemImgWorking(464) >= 240) Then
            ' The output 1 off delay comes from byte 464 and uses the same ladder, so 5 passes 4
            ' and selects Off_2.
            Form1.RB_Resp_OP1_Off_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 180) Then
            Form1.RB_Resp_OP1_Off_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 140) Then
            Form1.RB_Resp_OP1_Off_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 120) Then
            Form1.RB_Resp_OP1_Off_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 90) Then
            Form1.RB_Resp_OP1_Off_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 60) Then
            Form1.RB_Resp_OP1_Off_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 40) Then
            Form1.RB_Resp_OP1_Off_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 30) Then
            Form1.RB_Resp_OP1_Off_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 20) Then
            Form1.RB_Resp_OP1_Off_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 10) Then
            Form1.RB_Resp_OP1_Off_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 4) Then
            Form1.RB_Resp_OP1_Off_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 2) Then
            Form1.RB_Resp_OP1_Off_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(464) >= 1) Then
            Form1.RB_Resp_OP1_Off_0_5.Checked = True
        Else
            Form1.RB_Resp_OP1_Off_0.Checked = True
        End If

        If (Form1.DevMemImgWorking(465) >= 240) Then
            ' The output 2 on delay comes from byte 465 and uses the same thresholds.
            Form1.RB_Resp_OP2_On_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 180) Then
            Form1.RB_Resp_OP2_On_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 140) Then
            Form1.RB_Resp_OP2_On_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 120) Then
            Form1.RB_Resp_OP2_On_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 90) Then
            Form1.RB_Resp_OP2_On_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 60) Then
            Form1.RB_Resp_OP2_On_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 40) Then
            Form1.RB_Resp_OP2_On_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 30) Then
            Form1.RB_Resp_OP2_On_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 20) Then
            Form1.RB_Resp_OP2_On_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 10) Then
            Form1.RB_Resp_OP2_On_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 4) Then
            Form1.RB_Resp_OP2_On_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 2) Then
            Form1.RB_Resp_OP2_On_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(465) >= 1) Then
            Form1.RB_Resp_OP2_On_0_5.Checked = True
        Else
            Form1.RB_Resp_OP2_On_0.Checked = True
        End If

        If (Form1.DevMemImgWorking(466) >= 240) Then
            ' The output 2 off delay comes from byte 466; a value of 1 selects Off_0_5.
            Form1.RB_Resp_OP2_Off_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 180) Then
            Form1.RB_Resp_OP2_Off_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 140) Then
            Form1.RB_Resp_OP2_Off_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 120) Then
            Form1.RB_Resp_OP2_Off_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 90) Then
            Form1.RB_Resp_OP2_Off_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 60) Then
            Form1.RB_Resp_OP2_Off_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 40) Then
            Form1.RB_Resp_OP2_Off_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 30) Then
            Form1.RB_Resp_OP2_Off_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 20) Then
            Form1.RB_Resp_OP2_Off_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 10) Then
            Form1.RB_Resp_OP2_Off_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 4) Then
            Form1.RB_Resp_OP2_Off_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 2) Then
            Form1.RB_Resp_OP2_Off_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(466) >= 1) Then
            Form1.RB_Resp_OP2_Off_0_5.Checked = True
        Else
            Form1.RB_Resp_OP2_Off_0.Checked = True
        End If

        If (Form1.DevMemImgWorking(480) >= 240) Then
            ' Output 3 reads bytes 480 and 481, placed after the hidden values rather than right
            ' after byte 466.
            Form1.RB_Resp_OP3_On_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 180) Then
            Form1.RB_Resp_OP3_On_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 140) Then
            Form1.RB_Resp_OP3_On_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 120) Then
            Form1.RB_Resp_OP3_On_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 90) Then
            Form1.RB_Resp_OP3_On_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 60) Then
            Form1.RB_Resp_OP3_On_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 40) Then
            Form1.RB_Resp_OP3_On_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 30) Then
            Form1.RB_Resp_OP3_On_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 20) Then
            Form1.RB_Resp_OP3_On_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 10) Then
            Form1.RB_Resp_OP3_On_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 4) Then
            Form1.RB_Resp_OP3_On_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 2) Then
            Form1.RB_Resp_OP3_On_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(480) >= 1) Then
            Form1.RB_Resp_OP3_On_0_5.Checked = True
        Else
            Form1.RB_Resp_OP3_On_0.Checked = True
        End If

        If (Form1.DevMemImgWorking(481) >= 240) Then
            ' The output 3 off delay comes from byte 481, with the same rounding down between
            ' thresholds.
            Form1.RB_Resp_OP3_Off_120.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 180) Then
            Form1.RB_Resp_OP3_Off_90.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 140) Then
            Form1.RB_Resp_OP3_Off_70.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 120) Then
            Form1.RB_Resp_OP3_Off_60.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 90) Then
            Form1.RB_Resp_OP3_Off_45.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 60) Then
            Form1.RB_Resp_OP3_Off_30.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 40) Then
            Form1.RB_Resp_OP3_Off_20.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 30) Then
            Form1.RB_Resp_OP3_Off_15.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 20) Then
            Form1.RB_Resp_OP3_Off_10.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 10) Then
            Form1.RB_Resp_OP3_Off_5.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 4) Then
            Form1.RB_Resp_OP3_Off_2.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 2) Then
            Form1.RB_Resp_OP3_Off_1.Checked = True
        ElseIf (Form1.DevMemImgWorking(481) >= 1) Then
            Form1.RB_Resp_OP3_Off_0_5.Checked = True
        Else
            Form1.RB_Resp_OP3_Off_0.Checked = True
        End If
        '-----
        '-----------------------------------------------------------------------

        Form1.TB_Mod_Rtu_SlaveID.Text = Form1.DevMemImgWorking(72)

        ' Bytes 73 and 74 are used directly as list positions, so each must be a valid index into
        ' its list box, since SelectedIndex rejects values beyond the item count.
        Form1.LB_Mod_Rtu_BaudRate.SelectedIndex = Form1.DevMemImgWorking(73)

        Form1.LB_Mod_Rtu_Parity.SelectedIndex = Form1.DevMemImgWorking(74)

        ' Bit 5 of byte 29 picks the Modbus routing: set selects Modbus2Display and clear selects
        ' IP2Modbus. Only the chosen button is written.
        If (Form1.DevMemImgWorking(29) And &H20) > &H0 Then
            Form1.RB_Modbus_RC_Modbus2Display.Checked = 1
        Else
            Form1.RB_Modbus_RC_IP2Modbus.Checked = 1
        End If

        '-----------------------------------------------------------------------

        Form1.CB_Disp_TestMode.Checked = 0

        ' Runs after every unit and decimal-point button has been set from the image and after the
        ' test mode box is cleared.
        RB_Param_PDC_Units_Update()

        ' Bit 2 of shared byte 30 drives the no-USB-connection box, with 1 and 0 converting to
        ' checked and unchecked.
        If (Form1.DevMemImgWorking(30) And &H4) > &H0 Then
            Form1.CB_NoUsbCon.Checked = 1
        Else
            Form1.CB_NoUsbCon.Checked = 0
        End If


    End Sub

End Module
