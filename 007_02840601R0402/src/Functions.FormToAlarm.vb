' Copies one alarm's settings from Form1 controls into the byte image DevMemImgWorkingAlarm,
' refreshes unit captions for the scaling options, and converts numbers to and from compact
' little-endian float encodings. The alarm transfer clears the alarm's two flag bytes, sets bits
' from check boxes and radio buttons, and stores seven thresholds through Convert_Double_To_Array.
' That routine writes a 4-byte IEEE single layout that Convert_Array_To_Double reads back. A
' 3-byte variant without the lowest mantissa byte is written by Convert_Single_To_Array and
' decoded, then rounded to four significant digits, by Convert_Array_To_Single.
Option Strict Off
Option Explicit On
Partial Module Functions
    ''' <summary>
    ''' Reads the same Alm_1 controls for every AlarmIndex; the index only picks where the bytes
    ''' land. Each alarm owns a 38-byte block starting at 0x53, plus one byte in each of two
    ''' per-alarm tables at 0x1E2 and 0x1EC. With AlarmIndex 0 to 9, the blocks end at 0x1CE and the
    ''' delay bytes fill 0x1E2 to 0x1EB, just below the 0x1EC table.
    ''' </summary>
    Sub TransferFormToDevMemImgWorkingAlarm(ByVal AlarmIndex As Integer)
        Dim TempLong2 As Short
        ' Untyped under Option Strict Off, so it holds whatever CDbl_Chk returns and is converted
        ' implicitly when written to the text box and the byte array.
        Dim TempVar2
        ' Start of this alarm's block: for example, AlarmIndex 2 gives 2 * 38 + 83 = 159 (0x9F),
        ' and the offsets 0x00 to 0x25 used below all fall inside the block.
        TempLong2 = AlarmIndex * &H26 + &H53
        ' Both flag bytes must be cleared first, because every later flag is added to them rather
        ' than OR-ed in; without this, bits from the previous transfer would carry over.
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = &H0
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = &H0
        If Form1.CB_Alm_1_E_Enabled.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H1
        ' Offset 0 holds the source quantity code 0 to 11, or 0xFF for the WE option; with no
        ' option checked it falls back to 1, the same code as VLL.
        If Form1.RB_Alm_1_S_F.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H0
        ElseIf Form1.RB_Alm_1_S_VLL.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H1
        ElseIf Form1.RB_Alm_1_S_VLN.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H2
        ElseIf Form1.RB_Alm_1_S_A.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H3
        ElseIf Form1.RB_Alm_1_S_W.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H4
        ElseIf Form1.RB_Alm_1_S_VA.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H5
        ElseIf Form1.RB_Alm_1_S_VAR.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H6
        ElseIf Form1.RB_Alm_1_S_PF.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H7
        ElseIf Form1.RB_Alm_1_S_VTHD.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H8
        ElseIf Form1.RB_Alm_1_S_ATHD.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H9
        ElseIf Form1.RB_Alm_1_S_ML.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &HA
        ElseIf Form1.RB_Alm_1_S_HP.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &HB
        ElseIf Form1.RB_Alm_1_S_WE.Checked = True Then
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &HFF
        Else
            Form1.DevMemImgWorkingAlarm(TempLong2 + &H0) = &H1
        End If
        ' Comparison mode uses bits 3 and 4 of byte 0x1D: Outside 0x18, Between 0x10, Below 0x08,
        ' none 0. Because the values are added, at most one of these buttons may be checked, or
        ' the sum spills into other bits.
        If Form1.RB_Alm_1_T_C_Outside.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H18
        If Form1.RB_Alm_1_T_C_Between.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H10
        If Form1.RB_Alm_1_T_C_Below.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H8
        ' Byte 0x1E gathers the second flag set: 0x01 flash, 0x02 message, 0x04 advanced, 0x08 sum
        ' phase, 0x10 output 3, 0x20 latch, 0x40 D_Enable, 0x80 Al_Min.
        If Form1.RB_Alm_1_T_SumPhase.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H8
        If Form1.CB_Alm_1_T_Advanced.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H4
        ' Seven thresholds follow as 4-byte floats at offsets 0x01, 0x05, ... 0x19. Each is
        ' written into four consecutive bytes, so the last one ends at 0x1C, just before the flag
        ' bytes.
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_H_Above.Text), TempLong2 + &H1)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_H_Below.Text), TempLong2 + &H5)
        ' The track bar position counts tenths, so a position of 25 is stored as 2.5.
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.Track_Alm_1_T_V_H_Value.Value / 10), TempLong2 + &H9)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_TopUpper.Text), TempLong2 + &HD)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_TopLower.Text), TempLong2 + &H11)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_BottomUpper.Text), TempLong2 + &H15)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_BottomLower.Text), TempLong2 + &H19)
        ' LED and output bits share byte 0x1D with the enable and comparison bits: 0x80 LED on,
        ' 0x40 output 2, 0x20 output 1, and the colour in bits 1 and 2 (white 0x06, green 0x04,
        ' red 0x02).
        If Form1.CB_Alm_1_A_LED_Enab.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H80
        If Form1.RB_Alm_1_A_LED_Flash.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H1
        If Form1.RB_Alm_1_A_LED_White.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H6
        If Form1.RB_Alm_1_A_LED_Green.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H4
        If Form1.RB_Alm_1_A_LED_Red.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H2
        If Form1.CB_Alm_1_A_OP_1_Enab.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H20
        If Form1.CB_Alm_1_A_OP_2_Enab.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1D) + &H40
        If Form1.CB_Alm_1_A_OP_3_Enab.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H10
        If Form1.CB_Alm_1_A_Mess_Enab.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H2
        ' The message is stored as seven character codes at 0x1F to 0x25, which fills the block
        ' exactly. Seven spaces are appended so that Mid always finds a character: "AB" is stored
        ' as A, B and five spaces, and text beyond seven characters is dropped.
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H1F) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H1, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H20) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H2, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H21) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H3, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H22) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H4, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H23) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H5, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H24) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H6, &H1))
        Form1.DevMemImgWorkingAlarm(TempLong2 + &H25) = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", &H7, &H1))
        ' The activate value becomes one byte. It is clamped to 0..255 and then truncated, so
        ' "300" gives 255, "-4" gives 0 and "12.7" gives 12. The result is written back to the
        ' text box so the form shows what is actually stored.
        TempVar2 = CDbl_Chk(Form1.TB_Alm_1_D_Activate.Text)
        If TempVar2 > 255 Then TempVar2 = &HFF
        If TempVar2 < 0 Then TempVar2 = &H0
        TempVar2 = Int(TempVar2)
        Form1.TB_Alm_1_D_Activate.Text = TempVar2
        ' Stored outside the 38-byte block, in a table with one byte per alarm indexed directly by
        ' AlarmIndex.
        Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1E2) = TempVar2
        If Form1.CB_Alm_1_D_Latch.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H20
        If Form1.CB_Alm_1_D_Enable.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H40
        If Form1.RB_Alm_1_D_Al_Min.Checked = True Then Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) = Form1.DevMemImgWorkingAlarm(TempLong2 + &H1E) + &H80
        ' A checked button 2 to 10 is stored as its number minus one in the 0x1EC table; any other
        ' choice, including none checked, stores 0.
        If Form1.RB_Alm_1_D_Al_10.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H9
        ElseIf Form1.RB_Alm_1_D_Al_9.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H8
        ElseIf Form1.RB_Alm_1_D_Al_8.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H7
        ElseIf Form1.RB_Alm_1_D_Al_7.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H6
        ElseIf Form1.RB_Alm_1_D_Al_6.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H5
        ElseIf Form1.RB_Alm_1_D_Al_5.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H4
        ElseIf Form1.RB_Alm_1_D_Al_4.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H3
        ElseIf Form1.RB_Alm_1_D_Al_3.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H2
        ElseIf Form1.RB_Alm_1_D_Al_2.Checked = True Then
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H1
        Else
            Form1.DevMemImgWorkingAlarm(AlarmIndex + &H1EC) = &H0
        End If
    End Sub
    ''' <summary>
    ''' Refreshes unit captions from six scale groups. For each quantity, the checked button picks
    ''' the base unit, the k prefix, or otherwise the M prefix. That text goes to the quantity's
    ''' scale label. When the quantity is the one selected in the AI_PS or AO_OS group, it also goes
    ''' to the ML units box or to both AO range unit boxes.
    ''' </summary>
    Sub RB_Param_PDC_Units_Update()
        Dim TempString As String
        If Form1.RB_Param_PDC_Units_VLL.Checked = True Then
            TempString = "V"
        ElseIf Form1.RB_Param_PDC_Units_KVLL.Checked = True Then
            TempString = "kV"
        Else
            TempString = "MV"
        End If
        ' Unlike the other five quantities, VLL has no ModbusDiag label to update.
        Form1.LB_Param_PDC_Scale_VLL.Text = TempString
        If Form1.RB_AI_PS_VLL.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_VLL.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        If Form1.RB_Param_PDC_Units_VLN.Checked = True Then
            TempString = "V"
        ElseIf Form1.RB_Param_PDC_Units_KVLN.Checked = True Then
            TempString = "kV"
        Else
            TempString = "MV"
        End If
        Form1.LB_Param_PDC_Scale_VLN.Text = TempString
        If Form1.RB_AI_PS_VLN.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_VLN.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        Form1.LB_ModbusDiag_VLN.Text = TempString
        If Form1.RB_Param_PDC_Units_A.Checked = True Then
            TempString = "A"
        ElseIf Form1.RB_Param_PDC_Units_KA.Checked = True Then
            TempString = "kA"
        Else
            TempString = "MA"
        End If
        Form1.LB_Param_PDC_Scale_A.Text = TempString
        If Form1.RB_AI_PS_A.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_A.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        Form1.LB_ModbusDiag_A.Text = TempString
        If Form1.RB_Param_PDC_Units_W.Checked = True Then
            TempString = "W"
        ElseIf Form1.RB_Param_PDC_Units_KW.Checked = True Then
            TempString = "kW"
        Else
            TempString = "MW"
        End If
        Form1.LB_Param_PDC_Scale_W.Text = TempString
        ' The power unit is also written into the TW button's caption, which the total-power step
        ' at the end copies; W, VA and VAr must therefore be handled before that step.
        Form1.RB_Param_PDC_Units_TW.Text = TempString
        If Form1.RB_AI_PS_W.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_W.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        Form1.LB_ModbusDiag_W.Text = TempString
        If Form1.RB_Param_PDC_Units_VA.Checked = True Then
            TempString = "VA"
        ElseIf Form1.RB_Param_PDC_Units_KVA.Checked = True Then
            TempString = "kVA"
        Else
            TempString = "MVA"
        End If
        Form1.LB_Param_PDC_Scale_VA.Text = TempString
        Form1.RB_Param_PDC_Units_TVA.Text = TempString
        If Form1.RB_AI_PS_VA.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_VA.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        Form1.LB_ModbusDiag_VA.Text = TempString
        If Form1.RB_Param_PDC_Units_VAR.Checked = True Then
            TempString = "VAr"
        ElseIf Form1.RB_Param_PDC_Units_KVAR.Checked = True Then
            TempString = "kVAr"
        Else
            TempString = "MVAr"
        End If
        Form1.LB_Param_PDC_Scale_VAR.Text = TempString
        Form1.RB_Param_PDC_Units_TVAr.Text = TempString
        If Form1.RB_AI_PS_VAR.Checked = True Then Form1.TB_Param_ML_Units.Text = TempString
        If Form1.RB_AO_OS_VAR.Checked = True Then
            Form1.TB_AO_R_4_Units.Text = TempString
            Form1.TB_AO_R_20_Units.Text = TempString
        End If
        Form1.LB_ModbusDiag_VAR.Text = TempString
        ' Total power takes the caption of whichever of TW or TVA is checked, otherwise TVAr, so
        ' it follows the prefix just chosen for that quantity: kW selected with TW checked gives
        ' "kW".
        If Form1.RB_Param_PDC_Units_TW.Checked = True Then
            TempString = Form1.RB_Param_PDC_Units_TW.Text
        ElseIf Form1.RB_Param_PDC_Units_TVA.Checked = True Then
            TempString = Form1.RB_Param_PDC_Units_TVA.Text
        Else
            TempString = Form1.RB_Param_PDC_Units_TVAr.Text
        End If
        Form1.LB_Param_PDC_Scale_TP.Text = TempString
    End Sub
    ''' <summary>
    ''' Decodes a 3-byte little-endian float: the top three bytes of an IEEE single. Byte +2 holds
    ''' the sign and exponent bits 7 to 1, bit 7 of byte +1 holds exponent bit 0, and the remaining
    ''' 15 bits are the mantissa. Three zero bytes mean 0, which matches what
    ''' Convert_Single_To_Array writes for 0.
    ''' </summary>
    Function Convert_Array_To_Single(ByRef Array() As Byte, ByVal Location As Integer) As Single
        Dim Significand As Double
        Dim FirstFactor As Double
        Dim secondFactor As Double
        Dim Sign As Double
        Dim DecimalPoint As Short
        Dim ExpoPlus127 As Byte
        Dim MostMantissa As Byte
        Dim LeastMantissa As Byte
        ExpoPlus127 = Array(Location + 2)
        MostMantissa = Array(Location + 1)
        LeastMantissa = Array(Location + 0)
        If ExpoPlus127 = &H0 And MostMantissa = &H0 And LeastMantissa = &H0 Then
            Convert_Array_To_Single = &H0
            Exit Function
        End If
        If (ExpoPlus127 And &H80) Then
            Sign = -1
        Else
            Sign = 1
        End If
        ' Example: bytes 00 40 40 give exponent 0x40 * 2 = 128, so 2^(128 - 127) = 2, and mantissa
        ' 0x4000 / 32768 = 0.5, so the value is 2 * 1.5 = 3.
        FirstFactor = (ExpoPlus127 And &H7F) * 2
        If (MostMantissa And &H80) Then FirstFactor = FirstFactor + 1
        FirstFactor = 2 ^ (FirstFactor - 127)
        secondFactor = (MostMantissa And &H7F) * 256 + LeastMantissa
        secondFactor = secondFactor / 32768.0#
        secondFactor = secondFactor + 1
        DecimalPoint = &H0
        Significand = FirstFactor * secondFactor
        ' These loops scale the magnitude into 1000..9999.x while DecimalPoint counts powers of
        ' ten, so the rounding keeps four significant digits. Example: 0.0123456 is multiplied
        ' five times to 1234.56 (DecimalPoint -5), rounds to 1235, and is divided back to 0.01235.
        ' An exact 1 becomes 1000 and returns as 1.
        While Significand > 1
            Significand = Significand / 10
            DecimalPoint = DecimalPoint + 1
        End While
        While Significand < 1000
            Significand = Significand * 10
            DecimalPoint = DecimalPoint - 1
        End While
        ' Math.Round without a mode rounds halves to even, so 1234.5 becomes 1234.
        Significand = Math.Round(Significand)
        While DecimalPoint > 0
            DecimalPoint = DecimalPoint - 1
            Significand = Significand * 10
        End While
        While DecimalPoint < 0
            DecimalPoint = DecimalPoint + 1
            Significand = Significand / 10
        End While
        Significand = Sign * Significand
        Convert_Array_To_Single = Significand
    End Function
    ''' <summary>
    ''' Decodes a 4-byte little-endian IEEE single into a Double without rounding. Byte +3 holds the
    ''' sign and exponent bits 7 to 1, bit 7 of byte +2 holds exponent bit 0, and 23 mantissa bits
    ''' follow. Four zero bytes give 0. Example: 00 00 C0 3F gives exponent 127, so 2^0 = 1, and
    ''' mantissa 0x400000 / 8388608 = 0.5, so the value is 1.5.
    ''' </summary>
    Function Convert_Array_To_Double(ByRef Array() As Byte, ByVal Location As Int32) As Double
        Dim ExpoPlus127 As Byte
        Dim MostMant22To16 As Byte
        Dim LeastMant15To8 As Byte
        Dim Mant7To0 As Byte
        Dim Significand As Double
        Dim FirstFactor As Double
        Dim SecondFactor As Double
        Dim Sign As Double
        ExpoPlus127 = Array(Location + 3)
        MostMant22To16 = Array(Location + 2)
        LeastMant15To8 = Array(Location + 1)
        Mant7To0 = Array(Location + 0)
        If ExpoPlus127 = &H0 And MostMant22To16 = &H0 And LeastMant15To8 = &H0 And Mant7To0 = &H0 Then
            Return 0.0#
        End If
        If (ExpoPlus127 And &H80) Then
            Sign = -1
        Else
            Sign = 1
        End If
        FirstFactor = (ExpoPlus127 And &H7F) * 2
        If (MostMant22To16 And &H80) Then FirstFactor = FirstFactor + 1
        FirstFactor = 2 ^ (FirstFactor - 127)
        SecondFactor = (MostMant22To16 And &H7F) * &H10000 + LeastMant15To8 * &H100 + Mant7To0
        SecondFactor = SecondFactor / 8388608.0#
        SecondFactor = SecondFactor + 1
        Significand = Sign * FirstFactor * SecondFactor
        Return Significand
    End Function
    ''' <summary>
    ''' Encodes Value in the 3-byte form read by Convert_Array_To_Single. Zero writes three zero
    ''' bytes. Otherwise, the magnitude is halved or doubled into the range 1 to 2, and the loop
    ''' conditions keep the biased exponent, which starts at 127, within 0 to 255.
    ''' </summary>
    Sub Convert_Single_To_Array(ByRef Array() As Byte, ByVal Value As Single, ByVal Location As Integer)
        Dim ExpoPlus127 As Byte
        Dim MostMant22To16 As Byte
        Dim LeastMant15To8 As Byte
        Dim Neg As Byte
        ExpoPlus127 = 0
        MostMant22To16 = 0
        Neg = 0
        If Value <> 0 Then
            If Value < 0 Then
                Value = -Value
                Neg = 1
            End If
            ExpoPlus127 = 127
            While (Value >= 2) And (ExpoPlus127 < 255)
                ExpoPlus127 = ExpoPlus127 + 1
                Value = Value / 2
            End While
            While (Value < 1) And ExpoPlus127 > 0
                ExpoPlus127 = ExpoPlus127 - 1
                Value = Value * 2
            End While
            ' The fraction left after the implicit 1 is cut into 7 and then 8 bits with Int, so
            ' lower bits are truncated, not rounded. Example: 3 halves once to 1.5 with exponent
            ' 128, and 0.5 * 128 = 64 gives 0x40 with nothing left for the low byte.
            Value = Value - 1
            ' Reached only when the exponent stopped at 0 with the value still below 1; the
            ' mantissa is then written as zero.
            If Value < 0 Then Value = 0
            Value = Value * 128
            MostMant22To16 = Int(Value)
            Value = Value - MostMant22To16
            Value = Value * 256
            LeastMant15To8 = Int(Value)
            ' Exponent bit 0 moves into the top bit of the middle byte, and the rest is shifted
            ' into the top byte with the sign at 0x80. For 3, exponent 128 is even and becomes
            ' 0x40, giving bytes 00 40 40, which Convert_Array_To_Single decodes back to 3.
            If ExpoPlus127 And &H1 Then MostMant22To16 = MostMant22To16 + &H80
            ExpoPlus127 = Int(ExpoPlus127 / 2)
            If Neg = 1 Then ExpoPlus127 = ExpoPlus127 + &H80
        End If
        Array(Location + 0) = LeastMant15To8
        Array(Location + 1) = MostMant22To16
        Array(Location + 2) = ExpoPlus127
    End Sub
    ''' <summary>
    ''' Same encoding with a third mantissa byte, giving the 4-byte IEEE single layout read by
    ''' Convert_Array_To_Double; the alarm transfer uses it for thresholds. Example: -2.5 sets the
    ''' sign and halves to 1.25 with exponent 128. Then 0.25 * 128 = 32 gives 0x20, and 128 / 2 +
    ''' 0x80 = 0xC0, so the bytes are 00 00 20 C0.
    ''' </summary>
    Sub Convert_Double_To_Array(ByRef Array() As Byte, ByVal Value As Double, ByVal Location As Integer)
        Dim ExpoPlus127 As Byte
        Dim MostMant22To16 As Byte
        Dim LeastMant15To8 As Byte
        Dim Mant7To0 As Byte
        Dim Neg As Byte
        ExpoPlus127 = 0
        MostMant22To16 = 0
        LeastMant15To8 = 0
        Neg = 0
        ' Mant7To0 is not reset above but starts at 0 from its declaration, so a zero Value still
        ' writes four zero bytes.
        If Value <> 0 Then
            If Value < 0 Then
                Value = -Value
                Neg = 1
            End If
            ExpoPlus127 = 127
            While (Value >= 2) And (ExpoPlus127 < 255)
                ExpoPlus127 = ExpoPlus127 + 1
                Value = Value / 2
            End While
            While (Value < 1) And ExpoPlus127 > 0
                ExpoPlus127 = ExpoPlus127 - 1
                Value = Value * 2
            End While
            Value = Value - 1
            If Value < 0 Then Value = 0
            Value = Value * 128
            MostMant22To16 = Int(Value)
            Value = Value - MostMant22To16
            Value = Value * 256
            LeastMant15To8 = Int(Value)
            ' The remainder after the second byte supplies the lowest 8 mantissa bits; anything
            ' finer is dropped.
            Value = Value - LeastMant15To8
            Value = Value * 256
            Mant7To0 = Int(Value)
            If ExpoPlus127 And &H1 Then MostMant22To16 = MostMant22To16 + &H80
            ExpoPlus127 = Int(ExpoPlus127 / 2)
            If Neg = 1 Then ExpoPlus127 = ExpoPlus127 + &H80
        End If
        Array(Location + 0) = Mant7To0
        Array(Location + 1) = LeastMant15To8
        Array(Location + 2) = MostMant22To16
        Array(Location + 3) = ExpoPlus127
    End Sub
End Module
