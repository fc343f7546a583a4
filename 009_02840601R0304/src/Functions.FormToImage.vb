' Builds the working device image Form1.DevMemImgWorking, bytes 0 to 511, from the current state
' of Form1's controls. TransferFormToDevMemImgWorking first clears every byte. It then walks each
' settings group in turn, writing selection codes, packed bit fields, clamped 16-bit values, and
' numeric values (through Convert_Double_To_Array and Convert_Single_To_Array) at fixed offsets.
' Several bytes, byte 29 above all, are built by adding flag values from different groups, so they
' depend on that initial clear. The alarm block comes from TransferFormToDevMemImgWorkingAlarm
' through Form1.DevMemImgWorkingAlarm and is copied into offsets &H53 to &H1CE; nothing is sent to
' the device here.
Option Explicit On

Partial Module Functions

    ''' <summary>
    ''' Takes no arguments and reads Form1's controls directly. It overwrites Form1.DevMemImgWorking
    ''' as a whole on every call, so any byte a caller wants to set by hand has to be written after
    ''' this routine returns. The order of sections matters where a byte is shared between them.
    ''' Byte 29, for example, collects flags from the CT, energy, auto scroll, Modbus display and
    ''' test mode settings.
    ''' </summary>
    Public Sub TransferFormToDevMemImgWorking()
        '**************************************************************************************************************************
        'DESCRIPTION:           This subroutine transfers form control values to DevMemImgWorking which stores
        '                       the values to be sent to physical device memory.  Note that analog point values are
        '                       stored in both raw and scaled format.
        '
        'IMPLEMENTATION NOTES:  Use this subroutine to place newly generated data values for UNIT into DevMemImgWorking
        '                       which effectively stores the values to be sent to the UNITs Physical Device Memory.
        '
        'CALLED BY:             [LoadConfigForm], [LoadConfig_ToolStripMenuItem_Click], [btn_Unit_Write_Image_Click],
        '                       [btn_GenerateSetpointsAll_Click], [btn_GenerateSetpointsSelected_Click],
        '                       [btn_GenerateRelayOutputs_Click], [btn_GenerateAnalogOutputs_Click], [btn_Update_Click],
        '                       [btn_GenerateScale_Click]
        '
        'CALLED SUBROUTINES:    [CDbl_Chk], [Convert_Double_To_Array], [Convert_Single_To_Array]
        '**************************************************************************************************************************

        Dim Value As Int64
        ' Loop index shared by the clearing loop at the start and the alarm-table copy near the
        ' end.
        Dim i As Int32

        '************************************************************************
        'REGISTER 1. Initialize.
        '************************************************************************

        For i = 0 To 511
            ' Every byte from 0 to 511 is zeroed first. Many fields below are built by adding flag
            ' values to the existing byte instead of assigning it, such as bytes 29, 467, 470 and
            ' 471, and those sums are right only because they start from zero. Any byte this
            ' routine does not set stays 0.
            Form1.DevMemImgWorking(i) = 0
        Next

        '************************************************************************
        'REGISTER 2. INIT
        '************************************************************************

        If Form1.RB_Gen_Net_1_CT.Checked = True Then Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H40

        '************************************************************************
        'REGISTER 3. Network
        '************************************************************************

        If Form1.RB_Gen_Net_3_Phase.Checked = True Then
            ' Byte 0 holds the network selection: &H2 or &H1 for the two named options, and &H0
            ' when neither is checked.
            Form1.DevMemImgWorking(0) = &H2
        ElseIf Form1.RB_Gen_Net_2_Phase.Checked = True Then
            Form1.DevMemImgWorking(0) = &H1
        Else
            Form1.DevMemImgWorking(0) = &H0
        End If

        ' Byte 69 takes a code from 0 to 3. The last option is the fall-through, so &H3 is written
        ' whenever none of the first three buttons is checked.
        If Form1.RB_Gen_DC_Off.Checked = True Then
            Form1.DevMemImgWorking(69) = &H0
        ElseIf Form1.RB_Gen_DC_Red.Checked = True Then
            Form1.DevMemImgWorking(69) = &H1
        ElseIf Form1.RB_Gen_DC_Green.Checked = True Then
            Form1.DevMemImgWorking(69) = &H2
        Else
            Form1.DevMemImgWorking(69) = &H3
        End If

        ' The slider value is multiplied by 655 and stored as a 16-bit value, low byte first. For
        ' a slider value of 50: 50 * 655 = 32750 = &H7FEE, giving byte 70 = &HEE and byte 71 =
        ' &H7F.
        Value = Form1.Track_Gen_Intensity.Value * 655
        Form1.DevMemImgWorking(70) = CByte(Value And &HFF)
        ' Integer division by &H100 keeps the high byte. CByte raises an OverflowException if the
        ' product reaches 65536, so the conversion succeeds only while the product stays below
        ' that.
        Form1.DevMemImgWorking(71) = CByte(Value \ &H100)

        ' Same encoding as the intensity above, stored in byte 81 (low) and byte 82 (high).
        Value = Form1.Track_Gen_Alarm_Intensity.Value * 655
        Form1.DevMemImgWorking(81) = CByte(Value And &HFF)
        Form1.DevMemImgWorking(82) = CByte(Value \ &H100)

        ' Energy mode sits in the low two bits of byte 29: 3 or 1, or 0 when neither button is
        ' checked. Because it is added rather than assigned, it combines with the &H40 bit that
        ' may already be set above. The two cannot collide, since the branches are exclusive and
        ' &H3 touches only bits 0 and 1.
        If Form1.RB_Gen_Energy_KVAH.Checked = True Then
            Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H3
        ElseIf Form1.RB_Gen_Energy_KWH.Checked = True Then
            Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H1
        Else
            Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H0
        End If

        Form1.DevMemImgWorking(80) = &H0
        ' Byte 80 is a bit mask. Bits 0-2 (&H1, &H2, &H4) flag the outputs chosen as NC, and bits
        ' 3-5 (&H8, &H10, &H20) flag latching. For example, output 1 NC plus output 3 latched
        ' gives &H1 + &H20 = &H21. The byte is re-zeroed just above, so the mask does not lean on
        ' the opening clear.
        If Form1.RB_Gen_Dout_1_NC.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H1
        If Form1.RB_Gen_Dout_2_NC.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H2
        If Form1.RB_Gen_Dout_3_NC.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H4
        If Form1.CB_Gen_Dout_1_Latch.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H8
        If Form1.CB_Gen_Dout_2_Latch.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H10
        If Form1.CB_Gen_Dout_3_Latch.Checked = True Then Form1.DevMemImgWorking(80) = Form1.DevMemImgWorking(80) + &H20


        '************************************************************************
        'REGISTER 4. Parameters PDC scale and display format.********************
        '************************************************************************

        'Param parameter select
        If Form1.RB_Param_PDC_Def_Hz.Checked = True Then
            ' Byte 31 gets a selection code from 0 to &HB in button order. No selection falls back
            ' to 0, the same code as the first button.
            Form1.DevMemImgWorking(31) = &H0
        ElseIf Form1.RB_Param_PDC_Def_VLL.Checked = True Then
            Form1.DevMemImgWorking(31) = &H1
        ElseIf Form1.RB_Param_PDC_Def_VLN.Checked = True Then
            Form1.DevMemImgWorking(31) = &H2
        ElseIf Form1.RB_Param_PDC_Def_A.Checked = True Then
            Form1.DevMemImgWorking(31) = &H3
        ElseIf Form1.RB_Param_PDC_Def_W.Checked = True Then
            Form1.DevMemImgWorking(31) = &H4
        ElseIf Form1.RB_Param_PDC_Def_VA.Checked = True Then
            Form1.DevMemImgWorking(31) = &H5
        ElseIf Form1.RB_Param_PDC_Def_VAR.Checked = True Then
            Form1.DevMemImgWorking(31) = &H6
        ElseIf Form1.RB_Param_PDC_Def_PF.Checked = True Then
            Form1.DevMemImgWorking(31) = &H7
        ElseIf Form1.RB_Param_PDC_Def_VTHD.Checked = True Then
            Form1.DevMemImgWorking(31) = &H8
        ElseIf Form1.RB_Param_PDC_Def_ATHD.Checked = True Then
            Form1.DevMemImgWorking(31) = &H9
        ElseIf Form1.RB_Param_PDC_Def_ML.Checked = True Then
            Form1.DevMemImgWorking(31) = &HA
        ElseIf Form1.RB_Param_PDC_Def_TP.Checked = True Then
            Form1.DevMemImgWorking(31) = &HB
        Else
            Form1.DevMemImgWorking(31) = &H0
        End If

        'Param PDC units and scale
        If Form1.RB_Param_PDC_Units_TW.Checked = True Then
            ' Byte 467 packs two fields. The low two bits hold a units code (1, 2, or 3 by
            ' default), and bits 2-3 hold a decimal-point code added in the next block.
            Form1.DevMemImgWorking(467) = &H1
        ElseIf Form1.RB_Param_PDC_Units_TVA.Checked = True Then
            Form1.DevMemImgWorking(467) = &H2
        Else
            Form1.DevMemImgWorking(467) = &H3
        End If

        '{CChange}(Temp Power Scale)
        'Param PDC units and scale
        If Form1.RB_Param_PDC_DP_1_TP.Checked = True Then
            ' The decimal point is added as &H4, &H8 or &HC, which is 1, 2 or 3 shifted left by
            ' two bits. With no button checked nothing is added and the field stays 0. Example:
            ' the TVA units button with the second option gives 2 + 8 = &H0A.
            Form1.DevMemImgWorking(467) = Form1.DevMemImgWorking(467) + &H4
        ElseIf Form1.RB_Param_PDC_DP_2_TP.Checked = True Then
            Form1.DevMemImgWorking(467) = Form1.DevMemImgWorking(467) + &H8
        ElseIf Form1.RB_Param_PDC_DP_3_TP.Checked = True Then
            Form1.DevMemImgWorking(467) = Form1.DevMemImgWorking(467) + &HC
        End If

        'Bar scale settings
        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_Hz.Text))
        ' Each bar-scale entry is parsed with CDbl_Chk and rounded by CLng, which rounds halves to
        ' the nearest even number. It is then clamped to the range 1 to 1999 so that it fits in
        ' two bytes.
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        ' Stored low byte first. For an entry of 2500 the clamp gives 1999 = &H07CF, so byte 37 =
        ' &HCF and byte 38 = &H07. After the clamp the And 65535 mask changes nothing.
        Form1.DevMemImgWorking(37) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(38) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_VLL.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(39) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(40) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_VLN.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(41) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(42) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_A.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(43) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(44) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_W.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(45) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(46) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_VA.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(47) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(48) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_VAR.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(49) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(50) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_TP.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        ' This bar value is stored at 468-469, apart from the 37-58 run used by the other
        ' parameters, but with the same clamp and byte order.
        Form1.DevMemImgWorking(468) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(469) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_PF.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(51) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(52) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_VTHD.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(53) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(54) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_ATHD.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(55) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(56) = CByte((Value And CType(65535, Int64)) \ &H100)

        Value = CLng(CDbl_Chk(Form1.TB_Param_PDC_Bar_ML.Text))
        If Value > 1999 Then Value = 1999
        If Value < 1 Then Value = 1
        Form1.DevMemImgWorking(57) = CByte(Value And CType(65535, Int64) And &HFF)
        Form1.DevMemImgWorking(58) = CByte((Value And CType(65535, Int64)) \ &H100)

        'Param PDC Decimal Point
        'Bytes 32, 33, 34, 35, 36 are set to 0 so that all parameters that have been disabled show no digits.
        Form1.DevMemImgWorking(32) = &H0
        ' Bytes 32-36 are already zero from the opening loop; clearing them again keeps the sums
        ' below right on their own.
        Form1.DevMemImgWorking(33) = &H0
        Form1.DevMemImgWorking(34) = &H0
        Form1.DevMemImgWorking(35) = &H0
        Form1.DevMemImgWorking(36) = &H0

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_Hz.Checked = True Then
            ' Byte 32 packs the Hz decimal point (1-3) in bits 0-1, the VLL decimal point
            ' (&H10-&H30) in bits 4-5, and VLL units flags in bit 6 (&H40) and bit 7 (&H80). The
            ' packing relies on at most one button of each group being checked, since two checked
            ' buttons in one group would sum into a neighbouring field.
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H3
        End If
        If Form1.RB_Param_PDC_DP_2_Hz.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H2
        End If
        If Form1.RB_Param_PDC_DP_1_Hz.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H1
        End If
        If Form1.RB_Param_PDC_DP_3_VLL.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H30
        End If
        If Form1.RB_Param_PDC_DP_2_VLL.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H20
        End If
        If Form1.RB_Param_PDC_DP_1_VLL.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H10
        End If
        ' The units flags sit above the decimal-point field. Example: VLL with the 2-decimal
        ' button and the &H40 units flag gives &H20 + &H40 = &H60.
        If Form1.RB_Param_PDC_Units_MVLL.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H80
        End If
        If Form1.RB_Param_PDC_Units_KVLL.Checked = True Then
            Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + &H40
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_VLN.Checked = True Then
            ' Byte 33 holds two parameters in one layout. VLN uses the low nibble, with the
            ' decimal point in bits 0-1 and units flags &H4 and &H8 in bits 2-3. Current uses the
            ' high nibble, set below.
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H3
        End If
        If Form1.RB_Param_PDC_DP_2_VLN.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H2
        End If
        If Form1.RB_Param_PDC_DP_1_VLN.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H1
        End If
        ' Example for the low nibble: 2 decimals with the &H4 units flag gives 2 + 4 = 6.
        If Form1.RB_Param_PDC_Units_MVLN.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H8
        End If
        If Form1.RB_Param_PDC_Units_KVLN.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H4
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_A.Checked = True Then
            ' Current uses the high nibble of byte 33: decimal point &H10-&H30 and units flags
            ' &H40/&H80. Continuing the VLN example above, 1 decimal and the &H40 flag gives &H06
            ' + &H10 + &H40 = &H56.
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H30
        End If
        If Form1.RB_Param_PDC_DP_2_A.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H20
        End If
        If Form1.RB_Param_PDC_DP_1_A.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H10
        End If
        If Form1.RB_Param_PDC_Units_MA.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H80
        End If
        If Form1.RB_Param_PDC_Units_KA.Checked = True Then
            Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + &H40
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_W.Checked = True Then
            ' Byte 34 repeats the byte 33 layout, with W in the low nibble and VA in the high
            ' nibble.
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H3
        End If
        If Form1.RB_Param_PDC_DP_2_W.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H2
        End If
        If Form1.RB_Param_PDC_DP_1_W.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H1
        End If
        If Form1.RB_Param_PDC_Units_MW.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H8
        End If
        If Form1.RB_Param_PDC_Units_KW.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H4
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_VA.Checked = True Then
            ' These VA high-nibble fields of byte 34 are added on top of the W bits set just
            ' above.
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H30
        End If
        If Form1.RB_Param_PDC_DP_2_VA.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H20
        End If
        If Form1.RB_Param_PDC_DP_1_VA.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H10
        End If
        If Form1.RB_Param_PDC_Units_MVA.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H80
        End If
        If Form1.RB_Param_PDC_Units_KVA.Checked = True Then
            Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + &H40
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_VAR.Checked = True Then
            ' Byte 35 holds VAR in its low nibble, laid out like W.
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H3
        End If
        If Form1.RB_Param_PDC_DP_2_VAR.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H2
        End If
        If Form1.RB_Param_PDC_DP_1_VAR.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H1
        End If
        If Form1.RB_Param_PDC_Units_MVAR.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H8
        End If
        If Form1.RB_Param_PDC_Units_KVAR.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H4
        End If

        '{CChange}
        If Form1.RB_Param_PDC_DP_3_PF.Checked = True Then
            ' PF has only a decimal-point field, in bits 4-5 of byte 35; this routine leaves bits
            ' 6-7 of that byte at 0.
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H30
        End If
        If Form1.RB_Param_PDC_DP_2_PF.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H20
        End If
        If Form1.RB_Param_PDC_DP_1_PF.Checked = True Then
            Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + &H10
        End If

        If Form1.RB_Param_PDC_DP_3_VTHD.Checked = True Then
            ' Byte 36 packs three decimal-point fields with no units flags: VTHD in bits 0-1, ATHD
            ' in bits 2-3 and ML in bits 4-5.
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H3
        End If
        If Form1.RB_Param_PDC_DP_2_VTHD.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H2
        End If
        If Form1.RB_Param_PDC_DP_1_VTHD.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H1
        End If

        If Form1.RB_Param_PDC_DP_3_ATHD.Checked = True Then
            ' The ATHD codes are 1-3 shifted left by two, giving &H4, &H8 and &HC.
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &HC
        End If
        If Form1.RB_Param_PDC_DP_2_ATHD.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H8
        End If
        If Form1.RB_Param_PDC_DP_1_ATHD.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H4
        End If

        If Form1.RB_Param_PDC_DP_3_ML.Checked = True Then
            ' Example for byte 36: VTHD with 1 decimal, ATHD with 2 and ML with 3 gives 1 + 8 +
            ' &H30 = &H39.
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H30
        End If
        If Form1.RB_Param_PDC_DP_2_ML.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H20
        End If
        If Form1.RB_Param_PDC_DP_1_ML.Checked = True Then
            Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + &H10
        End If

        'Param PDC Parameter Disabling.
        If Form1.CB_Param_EnDisp_Hz.Checked = True Then
            ' Bytes 470 and 471 form an enable mask with one bit per displayed parameter. Byte 470
            ' bits 0-7 follow the order Hz, VLL, VLN, A, W, VA, VAR, PF, and byte 471 bits 0-3
            ' cover VTHD, ATHD, ML and TP. Example: Hz, A and PF enabled gives 1 + 8 + &H80 = &H89
            ' in byte 470.
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H1
        End If

        If Form1.CB_Param_EnDisp_VLL.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H2
        End If

        If Form1.CB_Param_EnDisp_VLN.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H4
        End If

        If Form1.CB_Param_EnDisp_A.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H8
        End If

        If Form1.CB_Param_EnDisp_W.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H10
        End If

        If Form1.CB_Param_EnDisp_VA.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H20
        End If

        If Form1.CB_Param_EnDisp_VAR.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H40
        End If

        If Form1.CB_Param_EnDisp_PF.Checked = True Then
            Form1.DevMemImgWorking(470) = Form1.DevMemImgWorking(470) + &H80
        End If

        ' The second mask byte continues here; its bits 4-7 stay 0.
        If Form1.CB_Param_EnDisp_VTHD.Checked = True Then
            Form1.DevMemImgWorking(471) = Form1.DevMemImgWorking(471) + &H1
        End If

        If Form1.CB_Param_EnDisp_ATHD.Checked = True Then
            Form1.DevMemImgWorking(471) = Form1.DevMemImgWorking(471) + &H2
        End If

        If Form1.CB_Param_EnDisp_ML.Checked = True Then
            Form1.DevMemImgWorking(471) = Form1.DevMemImgWorking(471) + &H4
        End If

        If Form1.CB_Param_EnDisp_TP.Checked = True Then
            Form1.DevMemImgWorking(471) = Form1.DevMemImgWorking(471) + &H8
        End If


        'Display mode settings.
        If Form1.RB_Param_PDC_AutoScroll.Checked = True Then Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H8

        '************************************************************************
        'Load Current transformer settings. (CT Ratio)
        '************************************************************************

        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_PCTCR.Text), &H5)       'Primary CTCR
        ' The CT values go to offsets 5 and 9 and their ratio to offset 1, spaced four bytes
        ' apart. The PT group follows the same pattern at &HD, &H11 and &H15.
        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text), &H9)       'Secondary CTCR

        If CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text) <> 0 Then
            ' The ratio is primary divided by secondary, so 100 and 5 give 20. The zero check
            ' comes first because Double division by zero in .NET yields infinity or NaN instead
            ' of raising an error, and that result would otherwise be written into the image.
            Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(CDbl_Chk(Form1.TB_AI_IC_PCTCR.Text) / CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text)), &H1) 'IC CTCR VAL (CTCR)
        Else
            ' With a zero secondary, the ratio field is written as 0 while the primary and
            ' secondary fields keep what was typed.
            Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(0), &H1) 'IC CTCR VAL (CTCR)
        End If

        '************************************************************************
        'Load Voltage transformer settings. (PT Ratio)
        '************************************************************************

        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_PPTVR.Text), &H11)      'Primary PTVR
        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text), &H15)      'Secondary PTVR

        If CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text) <> 0 Then
            ' Same rule as the CT block: primary divided by secondary, or 0 when the secondary is
            ' zero.
            Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(CDbl_Chk(Form1.TB_AI_IC_PPTVR.Text) / CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text)), &HD) 'IC PT Val (PTVR)
        Else
            Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(0), &HD) 'IC PT Val (PTVR)
        End If

        '************************************************************************
        'Phase Select.
        '************************************************************************
        If Form1.RB_AI_PS_VLL.Checked = True Then
            ' Byte 79 has no code 0. The first button writes 1, and no selection also falls back
            ' to 1.
            Form1.DevMemImgWorking(79) = &H1
        ElseIf Form1.RB_AI_PS_VLN.Checked = True Then
            Form1.DevMemImgWorking(79) = &H2
        ElseIf Form1.RB_AI_PS_A.Checked = True Then
            Form1.DevMemImgWorking(79) = &H3
        ElseIf Form1.RB_AI_PS_W.Checked = True Then
            Form1.DevMemImgWorking(79) = &H4
        ElseIf Form1.RB_AI_PS_VA.Checked = True Then
            Form1.DevMemImgWorking(79) = &H5
        ElseIf Form1.RB_AI_PS_VAR.Checked = True Then
            Form1.DevMemImgWorking(79) = &H6
        Else
            Form1.DevMemImgWorking(79) = &H1
        End If

        '************************************************************************
        'Misc Settings.
        '************************************************************************

        'Change in ML Limit
        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_Param_ML.Text), 75)             'ML Limit for DIGIN

        '************************************************************************
        'Hidden Scales
        '************************************************************************

        'DigIn config
        Form1.DevMemImgWorking(478) = CByte(Val(Form1.TB_Scale_Hidden_CT_Pri_Turns.Text))           'CT Pri Turns
        ' Val returns 0 for text with no leading number. CByte rounds the result and raises an
        ' OverflowException outside 0-255, so bytes 478 and 479 accept only entries that round
        ' into one byte.
        Form1.DevMemImgWorking(479) = CByte(Val(Form1.TB_Scale_Hidden_DigInMode.Text))              'DIGIN MODE

        'Rated Current and Powers
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_Scale_Hidden_RatedMotorCurrent.Text), 475)
        ' The rated values go through Convert_Single_To_Array, with power at offset 472 and
        ' current at 475. Both come just ahead of bytes 478 and 479 set above.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_Scale_Hidden_RatedMotorPower.Text), 472)

        '************************************************************************
        'Analog Out
        '************************************************************************

        'Analog Out parameter select programing
        If Form1.RB_AO_OS_F.Checked = True Then
            ' Byte 59 follows the same 0-&HA ordering as the display parameter codes in byte 31,
            ' without the TP option. No selection writes 0.
            Form1.DevMemImgWorking(59) = &H0
        ElseIf Form1.RB_AO_OS_VLL.Checked = True Then
            Form1.DevMemImgWorking(59) = &H1
        ElseIf Form1.RB_AO_OS_VLN.Checked = True Then
            Form1.DevMemImgWorking(59) = &H2
        ElseIf Form1.RB_AO_OS_A.Checked = True Then
            Form1.DevMemImgWorking(59) = &H3
        ElseIf Form1.RB_AO_OS_W.Checked = True Then
            Form1.DevMemImgWorking(59) = &H4
        ElseIf Form1.RB_AO_OS_VA.Checked = True Then
            Form1.DevMemImgWorking(59) = &H5
        ElseIf Form1.RB_AO_OS_VAR.Checked = True Then
            Form1.DevMemImgWorking(59) = &H6
        ElseIf Form1.RB_AO_OS_PF.Checked = True Then
            Form1.DevMemImgWorking(59) = &H7
        ElseIf Form1.RB_AO_OS_VTHD.Checked = True Then
            Form1.DevMemImgWorking(59) = &H8
        ElseIf Form1.RB_AO_OS_ATHD.Checked = True Then
            Form1.DevMemImgWorking(59) = &H9
        ElseIf Form1.RB_AO_OS_ML.Checked = True Then
            Form1.DevMemImgWorking(59) = &HA
        Else
            Form1.DevMemImgWorking(59) = &H0
        End If

        'Analog Out phase select programming
        If Form1.RB_AO_PS_L1.Checked = True Then
            ' Byte 60 codes run 0-6 in button order, but the fallback is 4, the same code as the
            ' AVE button, not 0.
            Form1.DevMemImgWorking(60) = &H0
        ElseIf Form1.RB_AO_PS_L2.Checked = True Then
            Form1.DevMemImgWorking(60) = &H1
        ElseIf Form1.RB_AO_PS_L3.Checked = True Then
            Form1.DevMemImgWorking(60) = &H2
        ElseIf Form1.RB_AO_PS_MAX.Checked = True Then
            Form1.DevMemImgWorking(60) = &H3
        ElseIf Form1.RB_AO_PS_AVE.Checked = True Then
            Form1.DevMemImgWorking(60) = &H4
        ElseIf Form1.RB_AO_PS_MIN.Checked = True Then
            Form1.DevMemImgWorking(60) = &H5
        ElseIf Form1.RB_AO_PS_TOT.Checked = True Then
            Form1.DevMemImgWorking(60) = &H6
        Else
            Form1.DevMemImgWorking(60) = &H4
        End If

        'Analog Out span programming 4mA and 20mA
        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AO_R_4.Text), &H3D)            '4mA
        ' The 4mA value sits at &H3D (61) and the 20mA value at &H41 (65), four bytes apart.
        ' Together they end just before byte 69, written from the RB_Gen_DC buttons.
        Convert_Double_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_AO_R_20.Text), &H41)           '20mA

        '************************************************************************
        'The Alarm Table
        '************************************************************************
        TransferFormToDevMemImgWorkingAlarm(Form1.AlarmNumber)
        ' The alarm routine is called before the copy, so the loop picks up whatever it leaves in
        ' DevMemImgWorkingAlarm for Form1.AlarmNumber. The loop maps alarm index 0 to image byte
        ' &H53 (83) and ends at &H1CE (462), moving 380 bytes, so the alarm buffer must hold at
        ' least that many.
        For i = &H53 To &H1CE
            ' Image byte i takes alarm byte i - &H53; for example, image byte &H60 takes alarm
            ' byte &HD.
            Form1.DevMemImgWorking(i) = Form1.DevMemImgWorkingAlarm(i - &H53)
        Next i

        '************************************************************************
        'The Response the DAC and OP TESTING
        '************************************************************************

        'Response commands
        If Form1.RB_Resp_D_Fast.Checked = True Then
            ' Bytes 25-28 each get a response code of 0, 1 or 2 for the three named speeds, and 3
            ' when no speed button is checked.
            Form1.DevMemImgWorking(25) = &H0
        ElseIf Form1.RB_Resp_D_Medium.Checked = True Then
            Form1.DevMemImgWorking(25) = &H1
        ElseIf Form1.RB_Resp_D_Slow.Checked = True Then
            Form1.DevMemImgWorking(25) = &H2
        Else
            Form1.DevMemImgWorking(25) = &H3
        End If

        If Form1.RB_Resp_Alm_Fast.Checked = True Then
            ' This group writes byte 27 and the next one writes byte 26, so the order of the
            ' blocks differs from the byte order.
            Form1.DevMemImgWorking(27) = &H0
        ElseIf Form1.RB_Resp_Alm_Medium.Checked = True Then
            Form1.DevMemImgWorking(27) = &H1
        ElseIf Form1.RB_Resp_Alm_Slow.Checked = True Then
            Form1.DevMemImgWorking(27) = &H2
        Else
            Form1.DevMemImgWorking(27) = &H3
        End If

        If Form1.RB_Resp_B_Fast.Checked = True Then
            Form1.DevMemImgWorking(26) = &H0
        ElseIf Form1.RB_Resp_B_Medium.Checked = True Then
            Form1.DevMemImgWorking(26) = &H1
        ElseIf Form1.RB_Resp_B_Slow.Checked = True Then
            Form1.DevMemImgWorking(26) = &H2
        Else
            Form1.DevMemImgWorking(26) = &H3
        End If

        If Form1.RB_Resp_Dac_Fast.Checked = True Then
            Form1.DevMemImgWorking(28) = &H0
        ElseIf Form1.RB_Resp_Dac_Medium.Checked = True Then
            Form1.DevMemImgWorking(28) = &H1
        ElseIf Form1.RB_Resp_Dac_Slow.Checked = True Then
            Form1.DevMemImgWorking(28) = &H2
        Else
            Form1.DevMemImgWorking(28) = &H3
        End If

        '{CChange}
        'OP1
        If Form1.RB_Resp_OP1_On_120.Checked = True Then
            ' Bytes 463-466 take a value that is twice the number in the checked button's name.
            ' The 120 button writes &HF0 (240), 45 writes &H5A (90) and 0_5 writes 1. With no
            ' button checked the byte is 0.
            Form1.DevMemImgWorking(463) = &HF0
        ElseIf Form1.RB_Resp_OP1_On_90.Checked = True Then
            Form1.DevMemImgWorking(463) = &HB4
        ElseIf Form1.RB_Resp_OP1_On_70.Checked = True Then
            Form1.DevMemImgWorking(463) = &H8C
        ElseIf Form1.RB_Resp_OP1_On_60.Checked = True Then
            Form1.DevMemImgWorking(463) = &H78
        ElseIf Form1.RB_Resp_OP1_On_45.Checked = True Then
            Form1.DevMemImgWorking(463) = &H5A
        ElseIf Form1.RB_Resp_OP1_On_30.Checked = True Then
            Form1.DevMemImgWorking(463) = &H3C
        ElseIf Form1.RB_Resp_OP1_On_20.Checked = True Then
            Form1.DevMemImgWorking(463) = &H28
        ElseIf Form1.RB_Resp_OP1_On_15.Checked = True Then
            Form1.DevMemImgWorking(463) = &H1E
        ElseIf Form1.RB_Resp_OP1_On_10.Checked = True Then
            Form1.DevMemImgWorking(463) = &H14
        ElseIf Form1.RB_Resp_OP1_On_5.Checked = True Then
            Form1.DevMemImgWorking(463) = &HA
        ElseIf Form1.RB_Resp_OP1_On_2.Checked = True Then
            Form1.DevMemImgWorking(463) = &H4
        ElseIf Form1.RB_Resp_OP1_On_1.Checked = True Then
            Form1.DevMemImgWorking(463) = &H2
        ElseIf Form1.RB_Resp_OP1_On_0_5.Checked = True Then
            Form1.DevMemImgWorking(463) = &H1
        Else
            Form1.DevMemImgWorking(463) = &H0
        End If

        ' The OP1 off setting uses the same table, stored in byte 464.
        If Form1.RB_Resp_OP1_Off_120.Checked = True Then
            Form1.DevMemImgWorking(464) = &HF0
        ElseIf Form1.RB_Resp_OP1_Off_90.Checked = True Then
            Form1.DevMemImgWorking(464) = &HB4
        ElseIf Form1.RB_Resp_OP1_Off_70.Checked = True Then
            Form1.DevMemImgWorking(464) = &H8C
        ElseIf Form1.RB_Resp_OP1_Off_60.Checked = True Then
            Form1.DevMemImgWorking(464) = &H78
        ElseIf Form1.RB_Resp_OP1_Off_45.Checked = True Then
            Form1.DevMemImgWorking(464) = &H5A
        ElseIf Form1.RB_Resp_OP1_Off_30.Checked = True Then
            Form1.DevMemImgWorking(464) = &H3C
        ElseIf Form1.RB_Resp_OP1_Off_20.Checked = True Then
            Form1.DevMemImgWorking(464) = &H28
        ElseIf Form1.RB_Resp_OP1_Off_15.Checked = True Then
            Form1.DevMemImgWorking(464) = &H1E
        ElseIf Form1.RB_Resp_OP1_Off_10.Checked = True Then
            Form1.DevMemImgWorking(464) = &H14
        ElseIf Form1.RB_Resp_OP1_Off_5.Checked = True Then
            Form1.DevMemImgWorking(464) = &HA
        ElseIf Form1.RB_Resp_OP1_Off_2.Checked = True Then
            Form1.DevMemImgWorking(464) = &H4
        ElseIf Form1.RB_Resp_OP1_Off_1.Checked = True Then
            Form1.DevMemImgWorking(464) = &H2
        ElseIf Form1.RB_Resp_OP1_Off_0_5.Checked = True Then
            Form1.DevMemImgWorking(464) = &H1
        Else
            Form1.DevMemImgWorking(464) = &H0
        End If

        'OP2
        If Form1.RB_Resp_OP2_On_120.Checked = True Then
            ' The OP2 on and off settings use bytes 465 and 466 with the same table. All four
            ' timing bytes fall just after the alarm block ends at 462 and before units byte 467.
            Form1.DevMemImgWorking(465) = &HF0
        ElseIf Form1.RB_Resp_OP2_On_90.Checked = True Then
            Form1.DevMemImgWorking(465) = &HB4
        ElseIf Form1.RB_Resp_OP2_On_70.Checked = True Then
            Form1.DevMemImgWorking(465) = &H8C
        ElseIf Form1.RB_Resp_OP2_On_60.Checked = True Then
            Form1.DevMemImgWorking(465) = &H78
        ElseIf Form1.RB_Resp_OP2_On_45.Checked = True Then
            Form1.DevMemImgWorking(465) = &H5A
        ElseIf Form1.RB_Resp_OP2_On_30.Checked = True Then
            Form1.DevMemImgWorking(465) = &H3C
        ElseIf Form1.RB_Resp_OP2_On_20.Checked = True Then
            Form1.DevMemImgWorking(465) = &H28
        ElseIf Form1.RB_Resp_OP2_On_15.Checked = True Then
            Form1.DevMemImgWorking(465) = &H1E
        ElseIf Form1.RB_Resp_OP2_On_10.Checked = True Then
            Form1.DevMemImgWorking(465) = &H14
        ElseIf Form1.RB_Resp_OP2_On_5.Checked = True Then
            Form1.DevMemImgWorking(465) = &HA
        ElseIf Form1.RB_Resp_OP2_On_2.Checked = True Then
            Form1.DevMemImgWorking(465) = &H4
        ElseIf Form1.RB_Resp_OP2_On_1.Checked = True Then
            Form1.DevMemImgWorking(465) = &H2
        ElseIf Form1.RB_Resp_OP2_On_0_5.Checked = True Then
            Form1.DevMemImgWorking(465) = &H1
        Else
            Form1.DevMemImgWorking(465) = &H0
        End If

        If Form1.RB_Resp_OP2_Off_120.Checked = True Then
            Form1.DevMemImgWorking(466) = &HF0
        ElseIf Form1.RB_Resp_OP2_Off_90.Checked = True Then
            Form1.DevMemImgWorking(466) = &HB4
        ElseIf Form1.RB_Resp_OP2_Off_70.Checked = True Then
            Form1.DevMemImgWorking(466) = &H8C
        ElseIf Form1.RB_Resp_OP2_Off_60.Checked = True Then
            Form1.DevMemImgWorking(466) = &H78
        ElseIf Form1.RB_Resp_OP2_Off_45.Checked = True Then
            Form1.DevMemImgWorking(466) = &H5A
        ElseIf Form1.RB_Resp_OP2_Off_30.Checked = True Then
            Form1.DevMemImgWorking(466) = &H3C
        ElseIf Form1.RB_Resp_OP2_Off_20.Checked = True Then
            Form1.DevMemImgWorking(466) = &H28
        ElseIf Form1.RB_Resp_OP2_Off_15.Checked = True Then
            Form1.DevMemImgWorking(466) = &H1E
        ElseIf Form1.RB_Resp_OP2_Off_10.Checked = True Then
            Form1.DevMemImgWorking(466) = &H14
        ElseIf Form1.RB_Resp_OP2_Off_5.Checked = True Then
            Form1.DevMemImgWorking(466) = &HA
        ElseIf Form1.RB_Resp_OP2_Off_2.Checked = True Then
            Form1.DevMemImgWorking(466) = &H4
        ElseIf Form1.RB_Resp_OP2_Off_1.Checked = True Then
            Form1.DevMemImgWorking(466) = &H2
        ElseIf Form1.RB_Resp_OP2_Off_0_5.Checked = True Then
            Form1.DevMemImgWorking(466) = &H1
        Else
            Form1.DevMemImgWorking(466) = &H0
        End If

        '************************************************************************
        'Modbus Settings.
        '************************************************************************

        'Slave ID
        Form1.DevMemImgWorking(72) = CByte(CDbl_Chk(Form1.TB_Mod_Rtu_SlaveID.Text))

        'Baud Rate Index
        Form1.DevMemImgWorking(73) = CByte(Form1.LB_Mod_Rtu_BaudRate.SelectedIndex)

        'Parity Index
        Form1.DevMemImgWorking(74) = CByte(Form1.LB_Mod_Rtu_Parity.SelectedIndex)

        '************************************************************************
        'Modbus TCP Settings.
        '************************************************************************
        'Modbus Register Map Display style
        If Form1.RB_Modbus_RC_Modbus2Display.Checked = True Then Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H20

        '************************************************************************
        'Enable Test Mode.
        '************************************************************************
        If Form1.CB_Disp_TestMode.Checked = True Then Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + &H10

    End Sub


End Module
