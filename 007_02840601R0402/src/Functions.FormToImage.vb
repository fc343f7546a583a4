' Builds the DevMemImgWorking image, entries 0 to 511, from the current state of Form1's controls.
' Everything is zeroed first. Then each option group becomes a small code in one entry, and check
' boxes and option flags are added into shared bitfield entries. Numeric text fields are rounded
' and clamped, then split into low/high byte pairs or passed to the array conversion helpers at
' fixed offsets. Near the end, TransferFormToDevMemImgWorkingAlarm fills DevMemImgWorkingAlarm,
' and its alarm ranges are copied in. The final image depends on that call order and on the
' opening clear, since the bitfields are built by addition.
Imports _028406_01_R04_02.Form1

Partial Module Functions

    ''' <summary>
    ''' Reads every setting directly from the Form1 instance, so the result reflects whatever the
    ''' controls show when it runs, and it lives only in DevMemImgWorking. Several entries are
    ''' packed from independent controls by plain addition. This works like a bitwise OR only
    ''' because each control lands in its own bits and the entry starts at zero, so any new flag
    ''' must use bits no other control in that entry already uses.
    ''' </summary>
    Public Sub TransferFormToDevMemImgWorking()
        ' Serves as the index for the opening clear and, later, for the two loops that copy in the
        ' alarm ranges.
        Dim ClearAddress As Integer
        ' Int64 leaves room for the trackbar products and the rounded text values before they are
        ' split into a low and a high byte.
        Dim Temp As Int64

        ' The clear is what makes every later "+ flag" step correct: without it, a value left from
        ' an earlier call would be added to again, pushing a byte such as entry 29 past its flag
        ' bits.
        For ClearAddress = 0 To 511
            DevMemImgWorking(ClearAddress) = 0      ' init everything to zeros as a starting place
        Next

        ' Valid Values: 02 = 3-phase System,  01 = 2-phase study,    00 = 1-phase System
        If Form1.RB_Gen_Net_1_CT.Checked = True Then
            ' 02 bit to add 64
            DevMemImgWorking(29) = DevMemImgWorking(29) + &H40
        End If

        ' The phase code for entry 0 is written once and never touched again; if neither the
        ' 3-phase nor the 2-phase option is checked, the code falls to 0.
        If (Form1.RB_Gen_Net_3_Phase.Checked = True) Then
            DevMemImgWorking(0) = 2
        ElseIf (Form1.RB_Gen_Net_2_Phase.Checked = True) Then
            DevMemImgWorking(0) = 1
        Else
            DevMemImgWorking(0) = 0
        End If

        ' DC Out color: Off = 0, Red = 1, Green = 2, Blank = 3
        If Form1.RB_Gen_DC_Off.Checked = True Then
            ' Only one colour code, 0 to 3, is stored. The final Else covers Blank and also the
            ' case where no option in the group is checked.
            DevMemImgWorking(69) = 0
        ElseIf Form1.RB_Gen_DC_Red.Checked Then
            DevMemImgWorking(69) = 1
        ElseIf Form1.RB_Gen_DC_Green.Checked Then
            DevMemImgWorking(69) = 2
        Else                    ' DC On Blank
            DevMemImgWorking(69) = 3
        End If

        ' scale factor = 655
        Temp = (Form1.Track_Gen_Intensity.Value) * 655
        ' Intensity is stored as a 16-bit value, low byte first. For example, a trackbar value of
        ' 100 gives 65500 = &HFFDC, so entry 70 gets 220 (&HDC) and entry 71 gets 255.
        DevMemImgWorking(70) = Temp And &HFF
        DevMemImgWorking(71) = Temp \ 256

        ' scale factor = 655
        Temp = (Form1.Track_Gen_Alarm_Intensity.Value) * 655
        ' Same low/high split as the display intensity, into entries 81 and 82. For example, a
        ' value of 50 gives 32750 = &H7FEE, which stores low 238 and high 127.
        DevMemImgWorking(81) = Temp And &HFF
        DevMemImgWorking(82) = Temp \ 256

        ' Energy units: KVAH = 3, KWH = 1
        If Form1.RB_Gen_Energy_KVAH.Checked = True Then
            ' The energy code sits in bits 0–1 of entry 29. That entry is shared with flags added
            ' elsewhere: autoscroll 8, test mode &H10, Modbus-to-display &H20, CT &H40 and
            ' over-alarm 128. The CT flag has already been added above.
            DevMemImgWorking(29) = DevMemImgWorking(29) + 3
        ElseIf Form1.RB_Gen_Energy_KWH.Checked = True Then
            DevMemImgWorking(29) = DevMemImgWorking(29) + 1
        Else
            DevMemImgWorking(29) = DevMemImgWorking(29) + 0
        End If

        ' Must force the next one to clear...GRRR
        DevMemImgWorking(80) = 0

        ' Code addition of digital NC
        If Form1.RB_Gen_Dout_1_NC.Checked Then
            ' Each output's NC flag owns one bit of entry 80 (1, 2 or 4), so outputs 1 and 3 set
            ' together give 5.
            DevMemImgWorking(80) = DevMemImgWorking(80) + 1
        End If

        If Form1.RB_Gen_Dout_2_NC.Checked Then
            DevMemImgWorking(80) = DevMemImgWorking(80) + 2
        End If

        If Form1.RB_Gen_Dout_3_NC.Checked Then
            DevMemImgWorking(80) = DevMemImgWorking(80) + 4
        End If

        ' ********** Page layout
        If Form1.RB_Param_PDC_Def_Hz.Checked = True Then
            ' Frequency
            DevMemImgWorking(31) = 0
        ElseIf Form1.RB_Param_PDC_Def_VLL.Checked = True Then
            ' VLL
            DevMemImgWorking(31) = 1
        ElseIf Form1.RB_Param_PDC_Def_VLN.Checked = True Then
            ' VLN
            DevMemImgWorking(31) = 2
        ElseIf Form1.RB_Param_PDC_Def_A.Checked = True Then
            ' A
            DevMemImgWorking(31) = 3
        ElseIf Form1.RB_Param_PDC_Def_W.Checked = True Then
            ' W
            DevMemImgWorking(31) = 4
        ElseIf Form1.RB_Param_PDC_Def_VA.Checked = True Then
            ' VA
            DevMemImgWorking(31) = 5
        ElseIf Form1.RB_Param_PDC_Def_VAR.Checked = True Then
            ' VAR
            DevMemImgWorking(31) = 6
        ElseIf Form1.RB_Param_PDC_Def_PF.Checked = True Then
            ' PF
            DevMemImgWorking(31) = 7
        ElseIf Form1.RB_Param_PDC_Def_VTHD.Checked = True Then
            ' VTHD
            DevMemImgWorking(31) = 8
        ElseIf Form1.RB_Param_PDC_Def_ATHD.Checked = True Then
            ' ATHD
            DevMemImgWorking(31) = 9
        ElseIf Form1.RB_Param_PDC_Def_ML.Checked = True Then
            ' ML
            DevMemImgWorking(31) = 10
        ElseIf Form1.RB_Param_PDC_Def_TP.Checked = True Then
            ' TP
            DevMemImgWorking(31) = 11
        Else
            ' Default on Freq
            DevMemImgWorking(31) = 0
        End If


        ' ********** Power Units
        If Form1.RB_Param_PDC_Units_TW.Checked = True Then
            ' TW
            DevMemImgWorking(467) = 1
        ElseIf Form1.RB_Param_PDC_Units_TVA.Checked = True Then
            ' TVA
            DevMemImgWorking(467) = 2
        Else
            ' Must be TVAR
            DevMemImgWorking(467) = 3
        End If

        ' The decimal-point choice for TP goes in bits 2–3 of entry 467, on top of the unit code
        ' in bits 0–1. For example, TVA (2) with DP 2 (8) stores 10; with no DP option checked,
        ' only the unit code remains.
        If Form1.RB_Param_PDC_DP_1_TP.Checked = True Then
            ' TP
            DevMemImgWorking(467) = DevMemImgWorking(467) + 4
        ElseIf Form1.RB_Param_PDC_DP_2_TP.Checked = True Then
            ' TP
            DevMemImgWorking(467) = DevMemImgWorking(467) + 8
        ElseIf Form1.RB_Param_PDC_DP_3_TP.Checked = True Then
            ' TP
            DevMemImgWorking(467) = DevMemImgWorking(467) + 12
        End If

        ' ********** Bargraph values
        ' BPF
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_Hz.Text)
        ' Storing the Double from CDbl_Chk into the Int64 rounds it to a whole number, and the
        ' result is then clamped to 1–1999 (&H7CF is 1999). For example, 2500 becomes 1999.
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        ' Any value below 1, including negatives and anything that rounds to 0 such as 0.4, is
        ' raised to 1, so a bargraph entry never holds zero.
        If Temp < 1 Then
            Temp = 1
        End If
        ' The low byte goes at the first entry and the high byte at the next, in the same order as
        ' the intensity pairs. Because of the clamp, the high byte is at most 7; for 1999 the pair
        ' is 207 and 7.
        DevMemImgWorking(37) = Temp And &HFF
        DevMemImgWorking(38) = Temp \ 256

        ' BLL
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_VLL.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(39) = Temp And &HFF
        DevMemImgWorking(40) = Temp \ 256

        ' VLN
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_VLN.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(41) = Temp And &HFF
        DevMemImgWorking(42) = Temp \ 256

        ' BA
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_A.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(43) = Temp And &HFF
        DevMemImgWorking(44) = Temp \ 256

        ' BW
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_W.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(45) = Temp And &HFF
        DevMemImgWorking(46) = Temp \ 256

        ' BP
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_VA.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(47) = Temp And &HFF
        DevMemImgWorking(48) = Temp \ 256

        ' BPQ
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_VAR.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(49) = Temp And &HFF
        DevMemImgWorking(50) = Temp \ 256

        ' BTP
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_TP.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        ' The TP bargraph pair lives at entries 468–469, next to the TP unit byte 467, rather than
        ' in the 37–58 run that holds the other bargraphs.
        DevMemImgWorking(468) = Temp And &HFF
        DevMemImgWorking(469) = Temp \ 256

        ' BPF
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_PF.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        ' PF continues the 37–58 run at entries 51–52. The pairs there run in the order Hz, VLL,
        ' VLN, A, W, VA, VAR, PF, VTHD, ATHD, ML.
        DevMemImgWorking(51) = Temp And &HFF
        DevMemImgWorking(52) = Temp \ 256

        ' BTHD
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_VTHD.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(53) = Temp And &HFF
        DevMemImgWorking(54) = Temp \ 256

        ' BIHD
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_ATHD.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(55) = Temp And &HFF
        DevMemImgWorking(56) = Temp \ 256

        ' BML
        Temp = CDbl_Chk(Form1.TB_Param_PDC_Bar_ML.Text)
        If Temp > 1999 Then
            Temp = &H7CF
        End If
        If Temp < 1 Then
            Temp = 1
        End If
        DevMemImgWorking(57) = Temp And &HFF
        DevMemImgWorking(58) = Temp \ 256

        ' ********** Data Types
        DevMemImgWorking(32) = 0
        ' Entries 32–36 are each built by adding several fields below, so they must start at zero
        ' here. Otherwise each addition would land on whatever value the entry already held.
        DevMemImgWorking(33) = 0
        DevMemImgWorking(34) = 0
        DevMemImgWorking(35) = 0
        DevMemImgWorking(36) = 0       ' init everything to zeros as a starting place

        ' DP
        If Form1.RB_Param_PDC_DP_3_Hz.Checked = True Then
            ' Layout of entry 32: Hz decimal places in bits 0–1 (values 1–3), VLL decimal places
            ' in bits 4–5 (×16), the kilo flag 64 and the mega flag 128. For example, Hz DP 2 with
            ' VLL DP 1 and kilo gives 2 + 16 + 64 = 82.
            DevMemImgWorking(32) = DevMemImgWorking(32) + 3
        End If
        If Form1.RB_Param_PDC_DP_2_Hz.Checked = True Then
            DevMemImgWorking(32) = DevMemImgWorking(32) + 2
        End If
        If Form1.RB_Param_PDC_DP_1_Hz.Checked = True Then
            DevMemImgWorking(32) = DevMemImgWorking(32) + 1
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_VLL.Checked = True Then
            ' Multiplying the VLL decimal places by 16 moves them into bits 4–5, so they never
            ' collide with the Hz field in bits 0–1.
            DevMemImgWorking(32) = DevMemImgWorking(32) + (3 * 16)
        End If
        If Form1.RB_Param_PDC_DP_2_VLL.Checked = True Then
            DevMemImgWorking(32) = DevMemImgWorking(32) + (2 * 16)
        End If
        If Form1.RB_Param_PDC_DP_1_VLL.Checked = True Then
            DevMemImgWorking(32) = DevMemImgWorking(32) + (1 * 16)
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MVLL.Checked = True Then
            ' The mega (128) and kilo (64) flags take bits 7 and 6 of entry 32, above the VLL
            ' field's highest value of 48.
            DevMemImgWorking(32) = DevMemImgWorking(32) + 128
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KVLL.Checked = True Then
            DevMemImgWorking(32) = DevMemImgWorking(32) + 64
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_VLN.Checked = True Then
            ' Entry 33 packs VLN decimal places (bits 0–1) with VLN's kilo 4 and mega 8 flags, and
            ' A decimal places (bits 4–5) with A's kilo 64 and mega 128. For example, VLN DP 2 +
            ' kilo + A DP 1 + kilo = 2 + 4 + 16 + 64 = 86.
            DevMemImgWorking(33) = DevMemImgWorking(33) + 3
        End If
        If Form1.RB_Param_PDC_DP_2_VLN.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 2
        End If
        If Form1.RB_Param_PDC_DP_1_VLN.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 1
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MVLN.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 8
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KVLN.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 4
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_A.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + (3 * 16)
        End If
        If Form1.RB_Param_PDC_DP_2_A.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + (2 * 16)
        End If
        If Form1.RB_Param_PDC_DP_1_A.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + (1 * 16)
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MA.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 128
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KA.Checked = True Then
            DevMemImgWorking(33) = DevMemImgWorking(33) + 64
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_W.Checked = True Then
            ' Entry 34 uses the same layout as entry 33, with W in the low nibble and VA in the
            ' high nibble.
            DevMemImgWorking(34) = DevMemImgWorking(34) + 3
        End If
        If Form1.RB_Param_PDC_DP_2_W.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 2
        End If
        If Form1.RB_Param_PDC_DP_1_W.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 1
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MW.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 8
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KW.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 4
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_VA.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + (3 * 16)
        End If
        If Form1.RB_Param_PDC_DP_2_VA.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + (2 * 16)
        End If
        If Form1.RB_Param_PDC_DP_1_VA.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + (1 * 16)
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MVA.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 128
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KVA.Checked = True Then
            DevMemImgWorking(34) = DevMemImgWorking(34) + 64
        End If

        ' DGP
        If Form1.RB_Param_PDC_DP_3_VAR.Checked = True Then
            ' Entry 35 puts VAR in the low nibble, with kilo 4 and mega 8, and PF decimal places
            ' at ×16 with no unit flags.
            DevMemImgWorking(35) = DevMemImgWorking(35) + 3
        End If
        If Form1.RB_Param_PDC_DP_2_VAR.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + 2
        End If
        If Form1.RB_Param_PDC_DP_1_VAR.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + 1
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_MVAR.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + 8
        End If

        ' DU
        If Form1.RB_Param_PDC_Units_KVAR.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + 4
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_PF.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + (3 * 16)
        End If
        If Form1.RB_Param_PDC_DP_2_PF.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + (2 * 16)
        End If
        If Form1.RB_Param_PDC_DP_1_PF.Checked = True Then
            DevMemImgWorking(35) = DevMemImgWorking(35) + (1 * 16)
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_VTHD.Checked = True Then
            ' Entry 36 holds three two-bit decimal-place fields: VTHD in bits 0–1, ATHD in bits
            ' 2–3 (×4) and ML in bits 4–5 (×16). For example, choices of 1, 2 and 3 give 1 + 8 +
            ' 48 = 57.
            DevMemImgWorking(36) = DevMemImgWorking(36) + 3
        End If
        If Form1.RB_Param_PDC_DP_2_VTHD.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + 2
        End If
        If Form1.RB_Param_PDC_DP_1_VTHD.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + 1
        End If

        ' DP
        If Form1.RB_Param_PDC_DP_3_ATHD.Checked = True Then
            ' ATHD is shifted by 4 rather than 16 because ML takes bits 4–5 of this entry at ×16.
            DevMemImgWorking(36) = DevMemImgWorking(36) + (3 * 4)
        End If
        If Form1.RB_Param_PDC_DP_2_ATHD.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + (2 * 4)
        End If
        If Form1.RB_Param_PDC_DP_1_ATHD.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + (1 * 4)
        End If


        ' ML DP
        If Form1.RB_Param_PDC_DP_3_ML.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + (3 * 16)
        End If
        If Form1.RB_Param_PDC_DP_2_ML.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + (2 * 16)
        End If
        If Form1.RB_Param_PDC_DP_1_ML.Checked = True Then
            DevMemImgWorking(36) = DevMemImgWorking(36) + (1 * 16)
        End If

        ' EnableFreq  CB
        If Form1.CB_Param_EnDisp_Hz.Checked = True Then
            ' Entry 470 is a display-enable mask with one bit per reading: Hz, VLL, VLN, A, W, VA,
            ' VAR, PF in bits 0–7, so all eight checked gives 255. It relies on the opening clear
            ' for its zero start.
            DevMemImgWorking(470) = DevMemImgWorking(470) + 1
        End If
        ' EnableVLL
        If Form1.CB_Param_EnDisp_VLL.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + 2
        End If
        ' EnableVLN
        If Form1.CB_Param_EnDisp_VLN.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + 4
        End If
        ' EnableA
        If Form1.CB_Param_EnDisp_A.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + 8
        End If
        ' EnableW
        If Form1.CB_Param_EnDisp_W.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + &H10
        End If
        ' EnableVA
        If Form1.CB_Param_EnDisp_VA.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + &H20
        End If
        ' EnableVAR
        If Form1.CB_Param_EnDisp_VAR.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + &H40
        End If
        ' EnablePF
        If Form1.CB_Param_EnDisp_PF.Checked = True Then
            DevMemImgWorking(470) = DevMemImgWorking(470) + &H80
        End If

        ' EnableVTHD
        If Form1.CB_Param_EnDisp_VTHD.Checked = True Then
            ' Entry 471 continues the mask with VTHD, ATHD, ML and TP in bits 0–3, so all four
            ' checked gives 15.
            DevMemImgWorking(471) = DevMemImgWorking(471) + 1
        End If
        ' EnableATHD
        If Form1.CB_Param_EnDisp_ATHD.Checked = True Then
            DevMemImgWorking(471) = DevMemImgWorking(471) + 2
        End If
        ' EnableML
        If Form1.CB_Param_EnDisp_ML.Checked = True Then
            DevMemImgWorking(471) = DevMemImgWorking(471) + 4
        End If
        ' EnableTP
        If Form1.CB_Param_EnDisp_TP.Checked = True Then
            DevMemImgWorking(471) = DevMemImgWorking(471) + 8
        End If

        ' set page scroll
        If Form1.RB_Param_PDC_AutoScroll.Checked = True Then
            ' Autoscroll is bit 3 (value 8) of the shared entry 29.
            DevMemImgWorking(29) = DevMemImgWorking(29) + 8
        End If

        ' Code to insert user calibration data

        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_PCTCR.Text), 5)
        ' The last argument is the starting entry. The calibration offsets 1, 5, 9, 13, 17 and 21
        ' are four apart, so a field written here must not run past four entries or it would
        ' overwrite the next one.
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text), 9)
        ' only divide if not zero divide
        If CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text) <> 0 Then
            ' The ratio of primary to secondary goes at offset 1, ahead of the two values it is
            ' computed from. For example, 500 and 5 store 100; a secondary of zero stores 0
            ' instead of dividing.
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(CDbl_Chk(Form1.TB_AI_IC_PCTCR.Text) / CDbl_Chk(Form1.TB_AI_IC_SCTCR.Text)), 1)
        Else
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk((0)), 1)
        End If
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_PPTVR.Text), 17)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text), 21)
        ' only divide if not zero divide
        If CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text) <> 0 Then
            ' The voltage pair follows the same pattern: primary at 17, secondary at 21 and their
            ' ratio at 13, with 0 stored when the secondary is zero.
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(CDbl_Chk(Form1.TB_AI_IC_PPTVR.Text) / CDbl_Chk(Form1.TB_AI_IC_SPTVR.Text)), 13)
        Else
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk((0)), 13)
        End If


        ' Code to send power strings 

        If Form1.RB_AI_PS_VLL.Checked = True Then
            ' Entry 79 takes codes 1–7. Unlike most selectors here it has no code 0, and the
            ' fallback repeats VLL's 1.
            DevMemImgWorking(79) = 1
        ElseIf Form1.RB_AI_PS_VLN.Checked = True Then
            DevMemImgWorking(79) = 2
        ElseIf Form1.RB_AI_PS_A.Checked = True Then
            DevMemImgWorking(79) = 3
        ElseIf Form1.RB_AI_PS_W.Checked = True Then
            DevMemImgWorking(79) = 4
        ElseIf Form1.RB_AI_PS_VA.Checked = True Then
            DevMemImgWorking(79) = 5
        ElseIf Form1.RB_AI_PS_VAR.Checked = True Then
            DevMemImgWorking(79) = 6
        ElseIf Form1.RB_AI_PS_HP.Checked = True Then
            DevMemImgWorking(79) = 7
        Else
            DevMemImgWorking(79) = 1
        End If

        ' Offset 75 leaves entries 75–78 before the power-string code at 79, the same four-entry
        ' gap used for the calibration values.
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_Param_ML.Text), 75)

        ' Alarm setup bits
        If Form1.CB_AI_AS_Dig.Checked = True Then
            ' The alarm setup flags are split across two entries. The digital alarm is bit 1 (2)
            ' and the under-alarm is bit 0 (1) of entry 30, while the over-alarm is bit 7 (128) of
            ' entry 29.
            DevMemImgWorking(30) = DevMemImgWorking(30) + 2
        End If

        If Form1.CB_AI_AS_Over.Checked = True Then
            DevMemImgWorking(29) = DevMemImgWorking(29) + 128
        End If

        If Form1.CB_AI_AS_Under.Checked = True Then
            DevMemImgWorking(30) = DevMemImgWorking(30) + 1
        End If

        ' Code to send Scaling

        DevMemImgWorking(478) = Val(Form1.TB_Scale_Hidden_CT_Pri_Turns.Text)
        ' Val reads only the leading number in the text, so an empty box or "abc" gives 0 and
        ' "12x" gives 12.
        DevMemImgWorking(479) = Val(Form1.TB_Scale_Hidden_DigInMode.Text)

        ' These two values go through Convert_Single_To_Array rather than the Double helper,
        ' starting at entry 475 for rated current and 472 for rated power.
        Convert_Single_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_Scale_Hidden_RatedMotorCurrent.Text), 475)

        Convert_Single_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_Scale_Hidden_RatedMotorPower.Text), 472)


        ' Code to send Analog Output
        If Form1.RB_AO_OS_F.Checked = True Then
            ' Freq.
            DevMemImgWorking(59) = 0
        ElseIf Form1.RB_AO_OS_VLL.Checked = True Then
            'VLL
            DevMemImgWorking(59) = 1
        ElseIf Form1.RB_AO_OS_VLN.Checked = True Then
            'VLN
            DevMemImgWorking(59) = 2
        ElseIf Form1.RB_AO_OS_A.Checked = True Then
            'A
            DevMemImgWorking(59) = 3
        ElseIf Form1.RB_AO_OS_W.Checked = True Then
            'W
            DevMemImgWorking(59) = 4
        ElseIf Form1.RB_AO_OS_VA.Checked = True Then
            'VA
            DevMemImgWorking(59) = 5
        ElseIf Form1.RB_AO_OS_VAR.Checked = True Then
            'VAR
            DevMemImgWorking(59) = 6
        ElseIf Form1.RB_AO_OS_PF.Checked = True Then
            'PF
            DevMemImgWorking(59) = 7
        ElseIf Form1.RB_AO_OS_VTHD.Checked = True Then
            'VTHD
            DevMemImgWorking(59) = 8
        ElseIf Form1.RB_AO_OS_ATHD.Checked = True Then
            'ATHD
            DevMemImgWorking(59) = 9
        ElseIf Form1.RB_AO_OS_ML.Checked = True Then
            'ML
            DevMemImgWorking(59) = 10
        ElseIf Form1.RB_AO_OS_HP.Checked = True Then
            'HP
            DevMemImgWorking(59) = 11
        Else
            ' Source codes 0–10 follow the same order as the page-layout codes in entry 31. Code
            ' 11 means HP here, where entry 31 uses 11 for TP, and no option checked falls back to
            ' 0.
            DevMemImgWorking(59) = 0
        End If

        ' The phase-selection codes run 0–6. With nothing checked the fallback is 4, the same as
        ' AVE, not 0.
        If Form1.RB_AO_PS_L1.Checked = True Then
            DevMemImgWorking(60) = 0
        ElseIf Form1.RB_AO_PS_L2.Checked = True Then
            DevMemImgWorking(60) = 1
        ElseIf Form1.RB_AO_PS_L3.Checked = True Then
            DevMemImgWorking(60) = 2
        ElseIf Form1.RB_AO_PS_MAX.Checked = True Then
            DevMemImgWorking(60) = 3
        ElseIf Form1.RB_AO_PS_AVE.Checked = True Then
            DevMemImgWorking(60) = 4
        ElseIf Form1.RB_AO_PS_MIN.Checked = True Then
            DevMemImgWorking(60) = 5
        ElseIf Form1.RB_AO_PS_TOT.Checked = True Then
            DevMemImgWorking(60) = 6
        Else
            DevMemImgWorking(60) = 4
        End If

        ' The two range values go to offsets 61 and 65, four apart, leaving entries 65–68 before
        ' the DC colour code at 69.
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AO_R_4.Text), 61)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TB_AO_R_20.Text), 65)

        ' Code to send over alarm setup
        TransferFormToDevMemImgWorkingAlarm(AlarmNumber)

        ' Start Alarm Stuff
        For ClearAddress = 83 To 462
            ' TransferFormToDevMemImgWorkingAlarm, called just above, fills DevMemImgWorkingAlarm,
            ' so it must run before these copies; copying first would bring in stale alarm data.
            DevMemImgWorking(ClearAddress) = DevMemImgWorkingAlarm(ClearAddress)
        Next
        ' Only 83–462 and 482–501 are copied, which skips 463–481. This routine writes those
        ' entries itself (output delays, TP units and bargraph, display masks and scaling), so the
        ' copy leaves them intact. Entries 502–511 keep the zeros from the opening clear.
        For ClearAddress = 482 To 501
            DevMemImgWorking(ClearAddress) = DevMemImgWorkingAlarm(ClearAddress)
        Next
        ' end alarm stuff

        ' Code to setup response time

        'Byte 25, D Reading
        If Form1.RB_Resp_D_Fast.Checked = True Then
            ' Entries 25–28 take response-time codes 0–3. Each Else stores 3, so a group with no
            ' option checked is treated like the fourth choice.
            DevMemImgWorking(25) = 0
        ElseIf Form1.RB_Resp_D_Medium.Checked = True Then
            DevMemImgWorking(25) = 1
        ElseIf Form1.RB_Resp_D_Slow.Checked = True Then
            DevMemImgWorking(25) = 2
        Else
            DevMemImgWorking(25) = 3
        End If

        'Byte 27, Alarm Response Time
        If (Form1.RB_Resp_Alm_Fast.Checked = True) Then
            DevMemImgWorking(27) = 0
        ElseIf Form1.RB_Resp_Alm_Medium.Checked = True Then
            DevMemImgWorking(27) = 1
        ElseIf Form1.RB_Resp_Alm_Slow.Checked = True Then
            DevMemImgWorking(27) = 2
        Else
            DevMemImgWorking(27) = 3
        End If

        'Byte 26, B Reading
        If Form1.RB_Resp_B_Fast.Checked = True Then
            DevMemImgWorking(26) = 0
        ElseIf Form1.RB_Resp_B_Medium.Checked = True Then
            DevMemImgWorking(26) = 1
        ElseIf Form1.RB_Resp_B_Slow.Checked = True Then
            DevMemImgWorking(26) = 2
        Else
            DevMemImgWorking(26) = 3
        End If


        'Byte 28, DAC Response Time
        If Form1.RB_Resp_Dac_Fast.Checked = True Then
            DevMemImgWorking(28) = 0
        ElseIf Form1.RB_Resp_Dac_Medium.Checked = True Then
            DevMemImgWorking(28) = 1
        ElseIf Form1.RB_Resp_Dac_Slow.Checked = True Then
            DevMemImgWorking(28) = 2
        Else
            DevMemImgWorking(28) = 3
        End If


        '0x1CF
        If Form1.RB_Resp_OP1_On_120.Checked Then
            ' Each delay entry stores twice the number in the option's name; for example, _45
            ' gives 90 and _0_5 gives 1, which keeps the half value a whole number. The largest
            ' value, 240, still fits in one byte, and no option checked gives 0.
            DevMemImgWorking(463) = 240
        ElseIf Form1.RB_Resp_OP1_On_90.Checked Then
            DevMemImgWorking(463) = 180
        ElseIf Form1.RB_Resp_OP1_On_70.Checked Then
            DevMemImgWorking(463) = 140
        ElseIf Form1.RB_Resp_OP1_On_60.Checked Then
            DevMemImgWorking(463) = 120
        ElseIf Form1.RB_Resp_OP1_On_45.Checked Then
            DevMemImgWorking(463) = 90
        ElseIf Form1.RB_Resp_OP1_On_30.Checked Then
            DevMemImgWorking(463) = 60
        ElseIf Form1.RB_Resp_OP1_On_20.Checked Then
            DevMemImgWorking(463) = 40
        ElseIf Form1.RB_Resp_OP1_On_15.Checked Then
            DevMemImgWorking(463) = 30
        ElseIf Form1.RB_Resp_OP1_On_10.Checked Then
            DevMemImgWorking(463) = 20
        ElseIf Form1.RB_Resp_OP1_On_5.Checked Then
            DevMemImgWorking(463) = 10
        ElseIf Form1.RB_Resp_OP1_On_2.Checked Then
            DevMemImgWorking(463) = 4
        ElseIf Form1.RB_Resp_OP1_On_1.Checked Then
            DevMemImgWorking(463) = 2
        ElseIf Form1.RB_Resp_OP1_On_0_5.Checked Then
            DevMemImgWorking(463) = 1
        Else
            DevMemImgWorking(463) = 0
        End If

        '0x1D0
        If Form1.RB_Resp_OP1_Off_120.Checked Then
            ' The same doubling rule applies to output 1's off delay.
            DevMemImgWorking(464) = 240
        ElseIf Form1.RB_Resp_OP1_Off_90.Checked Then
            DevMemImgWorking(464) = 180
        ElseIf Form1.RB_Resp_OP1_Off_70.Checked Then
            DevMemImgWorking(464) = 140
        ElseIf Form1.RB_Resp_OP1_Off_60.Checked Then
            DevMemImgWorking(464) = 120
        ElseIf Form1.RB_Resp_OP1_Off_45.Checked Then
            DevMemImgWorking(464) = 90
        ElseIf Form1.RB_Resp_OP1_Off_30.Checked Then
            DevMemImgWorking(464) = 60
        ElseIf Form1.RB_Resp_OP1_Off_20.Checked Then
            DevMemImgWorking(464) = 40
        ElseIf Form1.RB_Resp_OP1_Off_15.Checked Then
            DevMemImgWorking(464) = 30
        ElseIf Form1.RB_Resp_OP1_Off_10.Checked Then
            DevMemImgWorking(464) = 20
        ElseIf Form1.RB_Resp_OP1_Off_5.Checked Then
            DevMemImgWorking(464) = 10
        ElseIf Form1.RB_Resp_OP1_Off_2.Checked Then
            DevMemImgWorking(464) = 4
        ElseIf Form1.RB_Resp_OP1_Off_1.Checked Then
            DevMemImgWorking(464) = 2
        ElseIf Form1.RB_Resp_OP1_Off_0_5.Checked Then
            DevMemImgWorking(464) = 1
        Else
            DevMemImgWorking(464) = 0
        End If


        '0x1D1
        If Form1.RB_Resp_OP2_On_120.Checked Then
            ' The same doubling rule applies to output 2's on delay, stored in entry 465.
            DevMemImgWorking(465) = 240
        ElseIf Form1.RB_Resp_OP2_On_90.Checked Then
            DevMemImgWorking(465) = 180
        ElseIf Form1.RB_Resp_OP2_On_70.Checked Then
            DevMemImgWorking(465) = 140
        ElseIf Form1.RB_Resp_OP2_On_60.Checked Then
            DevMemImgWorking(465) = 120
        ElseIf Form1.RB_Resp_OP2_On_45.Checked Then
            DevMemImgWorking(465) = 90
        ElseIf Form1.RB_Resp_OP2_On_30.Checked Then
            DevMemImgWorking(465) = 60
        ElseIf Form1.RB_Resp_OP2_On_20.Checked Then
            DevMemImgWorking(465) = 40
        ElseIf Form1.RB_Resp_OP2_On_15.Checked Then
            DevMemImgWorking(465) = 30
        ElseIf Form1.RB_Resp_OP2_On_10.Checked Then
            DevMemImgWorking(465) = 20
        ElseIf Form1.RB_Resp_OP2_On_5.Checked Then
            DevMemImgWorking(465) = 10
        ElseIf Form1.RB_Resp_OP2_On_2.Checked Then
            DevMemImgWorking(465) = 4
        ElseIf Form1.RB_Resp_OP2_On_1.Checked Then
            DevMemImgWorking(465) = 2
        ElseIf Form1.RB_Resp_OP2_On_0_5.Checked Then
            DevMemImgWorking(465) = 1
        Else
            DevMemImgWorking(465) = 0
        End If

        '0x1D2
        If Form1.RB_Resp_OP2_Off_120.Checked Then
            ' The same doubling rule applies to output 2's off delay, stored in entry 466.
            DevMemImgWorking(466) = 240
        ElseIf Form1.RB_Resp_OP2_Off_90.Checked Then
            DevMemImgWorking(466) = 180
        ElseIf Form1.RB_Resp_OP2_Off_70.Checked Then
            DevMemImgWorking(466) = 140
        ElseIf Form1.RB_Resp_OP2_Off_60.Checked Then
            DevMemImgWorking(466) = 120
        ElseIf Form1.RB_Resp_OP2_Off_45.Checked Then
            DevMemImgWorking(466) = 90
        ElseIf Form1.RB_Resp_OP2_Off_30.Checked Then
            DevMemImgWorking(466) = 60
        ElseIf Form1.RB_Resp_OP2_Off_20.Checked Then
            DevMemImgWorking(466) = 40
        ElseIf Form1.RB_Resp_OP2_Off_15.Checked Then
            DevMemImgWorking(466) = 30
        ElseIf Form1.RB_Resp_OP2_Off_10.Checked Then
            DevMemImgWorking(466) = 20
        ElseIf Form1.RB_Resp_OP2_Off_5.Checked Then
            DevMemImgWorking(466) = 10
        ElseIf Form1.RB_Resp_OP2_Off_2.Checked Then
            DevMemImgWorking(466) = 4
        ElseIf Form1.RB_Resp_OP2_Off_1.Checked Then
            DevMemImgWorking(466) = 2
        ElseIf Form1.RB_Resp_OP2_Off_0_5.Checked Then
            DevMemImgWorking(466) = 1
        Else
            DevMemImgWorking(466) = 0
        End If

        '0x1E0
        If Form1.RB_Resp_OP3_On_120.Checked Then
            ' Output 3's delays sit at entries 480–481, inside the range the alarm copy skips, so
            ' they are not overwritten.
            DevMemImgWorking(480) = 240
        ElseIf Form1.RB_Resp_OP3_On_90.Checked Then
            DevMemImgWorking(480) = 180
        ElseIf Form1.RB_Resp_OP3_On_70.Checked Then
            DevMemImgWorking(480) = 140
        ElseIf Form1.RB_Resp_OP3_On_60.Checked Then
            DevMemImgWorking(480) = 120
        ElseIf Form1.RB_Resp_OP3_On_45.Checked Then
            DevMemImgWorking(480) = 90
        ElseIf Form1.RB_Resp_OP3_On_30.Checked Then
            DevMemImgWorking(480) = 60
        ElseIf Form1.RB_Resp_OP3_On_20.Checked Then
            DevMemImgWorking(480) = 40
        ElseIf Form1.RB_Resp_OP3_On_15.Checked Then
            DevMemImgWorking(480) = 30
        ElseIf Form1.RB_Resp_OP3_On_10.Checked Then
            DevMemImgWorking(480) = 20
        ElseIf Form1.RB_Resp_OP3_On_5.Checked Then
            DevMemImgWorking(480) = 10
        ElseIf Form1.RB_Resp_OP3_On_2.Checked Then
            DevMemImgWorking(480) = 4
        ElseIf Form1.RB_Resp_OP3_On_1.Checked Then
            DevMemImgWorking(480) = 2
        ElseIf Form1.RB_Resp_OP3_On_0_5.Checked Then
            DevMemImgWorking(480) = 1
        Else
            DevMemImgWorking(480) = 0
        End If

        '0x1E1
        If Form1.RB_Resp_OP3_Off_120.Checked Then
            DevMemImgWorking(481) = 240
        ElseIf Form1.RB_Resp_OP3_Off_90.Checked Then
            DevMemImgWorking(481) = 180
        ElseIf Form1.RB_Resp_OP3_Off_70.Checked Then
            DevMemImgWorking(481) = 140
        ElseIf Form1.RB_Resp_OP3_Off_60.Checked Then
            DevMemImgWorking(481) = 120
        ElseIf Form1.RB_Resp_OP3_Off_45.Checked Then
            DevMemImgWorking(481) = 90
        ElseIf Form1.RB_Resp_OP3_Off_30.Checked Then
            DevMemImgWorking(481) = 60
        ElseIf Form1.RB_Resp_OP3_Off_20.Checked Then
            DevMemImgWorking(481) = 40
        ElseIf Form1.RB_Resp_OP3_Off_15.Checked Then
            DevMemImgWorking(481) = 30
        ElseIf Form1.RB_Resp_OP3_Off_10.Checked Then
            DevMemImgWorking(481) = 20
        ElseIf Form1.RB_Resp_OP3_Off_5.Checked Then
            DevMemImgWorking(481) = 10
        ElseIf Form1.RB_Resp_OP3_Off_2.Checked Then
            DevMemImgWorking(481) = 4
        ElseIf Form1.RB_Resp_OP3_Off_1.Checked Then
            DevMemImgWorking(481) = 2
        ElseIf Form1.RB_Resp_OP3_Off_0_5.Checked Then
            DevMemImgWorking(481) = 1
        Else
            DevMemImgWorking(481) = 0
        End If


        ' Code to send comm setup
        ' ModBus Specific
        ' Slave ID
        DevMemImgWorking(72) = CDbl_Chk(Form1.TB_Mod_Rtu_SlaveID.Text)

        ' Baud rate index
        DevMemImgWorking(73) = Form1.LB_Mod_Rtu_BaudRate.SelectedIndex

        ' Parity index
        DevMemImgWorking(74) = Form1.LB_Mod_Rtu_Parity.SelectedIndex

        ' Modbus to display
        If Form1.RB_Modbus_RC_Modbus2Display.Checked Then
            ' Modbus-to-display is bit 5 (&H20) of entry 29. Just above, the slave ID, baud-rate
            ' index and parity index go into entries 72–74 as plain values. The two indexes are
            ' list positions, so their meaning depends on the order of the items in each list.
            DevMemImgWorking(29) = DevMemImgWorking(29) + &H20
        End If

        ' Display test mode
        If Form1.CB_Disp_TestMode.Checked Then
            ' Test mode is bit 4 (&H10) of entry 29, alongside the bits 0–1, 3, 5, 6 and 7 set
            ' elsewhere, so only bit 2 of that entry is left unused here.
            DevMemImgWorking(29) = DevMemImgWorking(29) + &H10
        End If

        ' No USB connection
        If Form1.CB_NoUsbCon.Checked Then
            ' No-USB is bit 2 (value 4) of entry 30, next to the under-alarm (1) and digital-alarm
            ' (2) flags.
            DevMemImgWorking(30) = DevMemImgWorking(30) + 4
        End If

    End Sub
End Module
