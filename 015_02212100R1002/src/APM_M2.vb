Imports System.IO.Ports

Module APM_M2
    ''' <summary>
    ''' Holds the old-layout image for the *_Convert_Old_Rev_MemMap routines. It keeps its contents
    ''' between calls, so a model converter run without a fresh copy reads the previous conversion's
    ''' bytes, or zeros.
    ''' </summary>
    Dim LocalImg(1024) As Byte

    ''' <summary>
    ''' Fills the 67 calibration boxes from DevCalImage. APM_M2_Save_Cal must use the same offsets
    ''' and encodings box for box, or a load and save cycle moves values between fields.
    ''' </summary>
    Public Sub APM_M2_Load_Cal()
        ' Boxes 0-31 are 4-byte values, box n at offset 4*n, the last at 124.
        Form1.TB_Cal_0.Text = Convert_Array_To_Double(Form1.DevCalImage, 0)
        ' Each 4-byte value comes back as a Double and is assigned straight to Text, so the
        ' implicit conversion to string formats it with the current culture's decimal separator.
        Form1.TB_Cal_1.Text = Convert_Array_To_Double(Form1.DevCalImage, 4)
        Form1.TB_Cal_2.Text = Convert_Array_To_Double(Form1.DevCalImage, 8)
        Form1.TB_Cal_3.Text = Convert_Array_To_Double(Form1.DevCalImage, 12)
        Form1.TB_Cal_4.Text = Convert_Array_To_Double(Form1.DevCalImage, 16)
        Form1.TB_Cal_5.Text = Convert_Array_To_Double(Form1.DevCalImage, 20)
        Form1.TB_Cal_6.Text = Convert_Array_To_Double(Form1.DevCalImage, 24)
        Form1.TB_Cal_7.Text = Convert_Array_To_Double(Form1.DevCalImage, 28)
        Form1.TB_Cal_8.Text = Convert_Array_To_Double(Form1.DevCalImage, 32)
        Form1.TB_Cal_9.Text = Convert_Array_To_Double(Form1.DevCalImage, 36)
        Form1.TB_Cal_10.Text = Convert_Array_To_Double(Form1.DevCalImage, 40)
        Form1.TB_Cal_11.Text = Convert_Array_To_Double(Form1.DevCalImage, 44)
        Form1.TB_Cal_12.Text = Convert_Array_To_Double(Form1.DevCalImage, 48)
        Form1.TB_Cal_13.Text = Convert_Array_To_Double(Form1.DevCalImage, 52)
        Form1.TB_Cal_14.Text = Convert_Array_To_Double(Form1.DevCalImage, 56)
        Form1.TB_Cal_15.Text = Convert_Array_To_Double(Form1.DevCalImage, 60)

        ' Boxes 16-31 continue the same 4-byte stride with no gap after box 15 at 60-63.
        ' APM_M2_Cal_Text labels this second group of 16 separately from the first.
        Form1.TB_Cal_16.Text = Convert_Array_To_Double(Form1.DevCalImage, 64)
        Form1.TB_Cal_17.Text = Convert_Array_To_Double(Form1.DevCalImage, 68)
        Form1.TB_Cal_18.Text = Convert_Array_To_Double(Form1.DevCalImage, 72)
        Form1.TB_Cal_19.Text = Convert_Array_To_Double(Form1.DevCalImage, 76)
        Form1.TB_Cal_20.Text = Convert_Array_To_Double(Form1.DevCalImage, 80)
        Form1.TB_Cal_21.Text = Convert_Array_To_Double(Form1.DevCalImage, 84)
        Form1.TB_Cal_22.Text = Convert_Array_To_Double(Form1.DevCalImage, 88)
        Form1.TB_Cal_23.Text = Convert_Array_To_Double(Form1.DevCalImage, 92)
        ' Box 24 sits at 96, which is 4*24, so any box in 0-31 can be checked with the 4*n rule
        ' before editing its line.
        Form1.TB_Cal_24.Text = Convert_Array_To_Double(Form1.DevCalImage, 96)
        Form1.TB_Cal_25.Text = Convert_Array_To_Double(Form1.DevCalImage, 100)
        Form1.TB_Cal_26.Text = Convert_Array_To_Double(Form1.DevCalImage, 104)
        Form1.TB_Cal_27.Text = Convert_Array_To_Double(Form1.DevCalImage, 108)
        Form1.TB_Cal_28.Text = Convert_Array_To_Double(Form1.DevCalImage, 112)
        Form1.TB_Cal_29.Text = Convert_Array_To_Double(Form1.DevCalImage, 116)
        Form1.TB_Cal_30.Text = Convert_Array_To_Double(Form1.DevCalImage, 120)
        ' Box 31 at 124 fills bytes 124-127, so the first word box starts at 128 with no gap.
        Form1.TB_Cal_31.Text = Convert_Array_To_Double(Form1.DevCalImage, 124)

        ' Boxes 32-47 are unsigned low-byte-first words, box 32+k at 128 + 2*k. For example, bytes
        ' &H10, &H27 give 10000.
        Dim Value As Int64 = Form1.DevCalImage(129) * 256 + Form1.DevCalImage(128)
        ' The pattern "####0" always shows at least one digit, so a zero word shows as "0" rather
        ' than an empty box. It has no decimals and no group separator.
        Form1.TB_Cal_32.Text = Format(Value, "####0")
        ' The high byte is always the odd offset one above the low byte. Reading them the other
        ' way round would show bytes &H10, &H27 as 4135 instead of 10000.
        Value = Form1.DevCalImage(131) * 256 + Form1.DevCalImage(130)
        Form1.TB_Cal_33.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(133) * 256 + Form1.DevCalImage(132)
        Form1.TB_Cal_34.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(135) * 256 + Form1.DevCalImage(134)
        Form1.TB_Cal_35.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(137) * 256 + Form1.DevCalImage(136)
        ' Box 36 reads bytes 136-137, which is 128 + 2*4.
        Form1.TB_Cal_36.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(139) * 256 + Form1.DevCalImage(138)
        Form1.TB_Cal_37.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(141) * 256 + Form1.DevCalImage(140)
        Form1.TB_Cal_38.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(143) * 256 + Form1.DevCalImage(142)
        ' Box 39 reads the pair 142-143. Save_Cal writes the same two bytes for box 39.
        Form1.TB_Cal_39.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(145) * 256 + Form1.DevCalImage(144)
        Form1.TB_Cal_40.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(147) * 256 + Form1.DevCalImage(146)
        Form1.TB_Cal_41.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(149) * 256 + Form1.DevCalImage(148)
        Form1.TB_Cal_42.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(151) * 256 + Form1.DevCalImage(150)
        Form1.TB_Cal_43.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(153) * 256 + Form1.DevCalImage(152)
        Form1.TB_Cal_44.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(155) * 256 + Form1.DevCalImage(154)
        Form1.TB_Cal_45.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(157) * 256 + Form1.DevCalImage(156)
        Form1.TB_Cal_46.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(159) * 256 + Form1.DevCalImage(158)
        ' Box 47 is the last word of this run, reading 158-159, so box 48 can start at 160.
        Form1.TB_Cal_47.Text = Format(Value, "####0")

        ' Boxes 48-51 return to 4-byte values at 160-172.
        Form1.TB_Cal_48.Text = Convert_Array_To_Double(Form1.DevCalImage, 160)
        ' Box 49 at 164 follows box 48 at 160 with the usual 4-byte step.
        Form1.TB_Cal_49.Text = Convert_Array_To_Double(Form1.DevCalImage, 164)
        Form1.TB_Cal_50.Text = Convert_Array_To_Double(Form1.DevCalImage, 168)
        ' Box 51 fills 172-175, which puts the next word pair at 176.
        Form1.TB_Cal_51.Text = Convert_Array_To_Double(Form1.DevCalImage, 172)

        ' Boxes 52 and 53 are unsigned words at 176-177 and 178-179. Unlike boxes 55, 57, 64 and
        ' 66, they have no sign test, so raw 65535 shows as 65535.
        Value = Form1.DevCalImage(177) * 256 + Form1.DevCalImage(176)
        Form1.TB_Cal_52.Text = Format(Value, "####0")
        Value = Form1.DevCalImage(179) * 256 + Form1.DevCalImage(178)
        Form1.TB_Cal_53.Text = Format(Value, "####0")
        ' From here on, words and 4-byte values alternate, so offsets 186 and 218 are not
        ' multiples of 4.
        Form1.TB_Cal_54.Text = Convert_Array_To_Double(Form1.DevCalImage, 180)
        ' Box 55 is a word at 184-185, right after the 4-byte box 54 at 180-183.
        Value = Form1.DevCalImage(185) * 256 + Form1.DevCalImage(184)
        ' A word above 32768 is shown as negative: raw 65535 shows as -1. Raw 32768 itself stays
        ' positive because the test is strictly greater.
        If Value > 32768 Then Value -= 65536
        ' After the sign test, Format shows a leading minus sign, for example raw 65535 shows as
        ' "-1".
        Form1.TB_Cal_55.Text = Format(Value, "####0")
        ' Box 56 fills 186-189. Its start is 2 bytes past a multiple of 4 because the word at 184
        ' sits before it.
        Form1.TB_Cal_56.Text = Convert_Array_To_Double(Form1.DevCalImage, 186)
        ' Box 57 is a word at 190-191. That brings the next 4-byte value back to 192, a multiple
        ' of 4.
        Value = Form1.DevCalImage(191) * 256 + Form1.DevCalImage(190)
        If Value > 32768 Then Value -= 65536
        Form1.TB_Cal_57.Text = Format(Value, "####0")
        ' Boxes 58-63 are six back-to-back 4-byte values covering 192-215.
        Form1.TB_Cal_58.Text = Convert_Array_To_Double(Form1.DevCalImage, 192)
        Form1.TB_Cal_59.Text = Convert_Array_To_Double(Form1.DevCalImage, 196)
        Form1.TB_Cal_60.Text = Convert_Array_To_Double(Form1.DevCalImage, 200)
        Form1.TB_Cal_61.Text = Convert_Array_To_Double(Form1.DevCalImage, 204)
        Form1.TB_Cal_62.Text = Convert_Array_To_Double(Form1.DevCalImage, 208)
        Form1.TB_Cal_63.Text = Convert_Array_To_Double(Form1.DevCalImage, 212)
        ' Box 64 is a signed word at 216-217. It is read with the same greater-than-32768 rule as
        ' box 55.
        Value = Form1.DevCalImage(217) * 256 + Form1.DevCalImage(216)
        If Value > 32768 Then Value -= 65536
        Form1.TB_Cal_64.Text = Format(Value, "####0")
        ' Box 65 fills 218-221 and box 66 is the word at 222-223, so the calibration fields end at
        ' byte 223.
        Form1.TB_Cal_65.Text = Convert_Array_To_Double(Form1.DevCalImage, 218)
        Value = Form1.DevCalImage(223) * 256 + Form1.DevCalImage(222)
        If Value > 32768 Then Value -= 65536
        Form1.TB_Cal_66.Text = Format(Value, "####0")

    End Sub

    ''' <summary>
    ''' Mirror of APM_M2_Load_Cal. Keep offsets, word or value type, and box numbers identical.
    ''' </summary>
    Public Sub APM_M2_Save_Cal()
        ' Each box writes only its own offset range. Lines can be reordered freely, but two boxes
        ' must never be given overlapping offsets.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_0.Text), 0)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_1.Text), 4)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_2.Text), 8)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_3.Text), 12)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_4.Text), 16)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_5.Text), 20)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_6.Text), 24)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_7.Text), 28)
        ' Box 8 writes at 32, the same offset Load_Cal reads for TB_Cal_8.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_8.Text), 32)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_9.Text), 36)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_10.Text), 40)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_11.Text), 44)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_12.Text), 48)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_13.Text), 52)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_14.Text), 56)

        ' The blank-line grouping in this method does not match the 16-box grouping in Load_Cal.
        ' Only the offsets tie the two methods together.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_15.Text), 60)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_16.Text), 64)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_17.Text), 68)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_18.Text), 72)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_19.Text), 76)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_20.Text), 80)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_21.Text), 84)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_22.Text), 88)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_23.Text), 92)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_24.Text), 96)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_25.Text), 100)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_26.Text), 104)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_27.Text), 108)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_28.Text), 112)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_29.Text), 116)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_30.Text), 120)
        ' Box 31 ends at byte 127. The word writes that follow begin at 128.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_31.Text), 124)

        ' Assigning a Double to Int64 rounds to nearest, with halves going to even: 2.5 becomes 2
        ' and 3.5 becomes 4. Above 65535 the high byte no longer fits in a Byte, and the
        ' assignment throws OverflowException under default overflow checking.
        Dim Value As Int64 = CDbl_Chk(Form1.TB_Cal_32.Text)
        ' A negative entry is stored as 65536 plus the value, so -1 becomes 65535 (bytes &HFF,
        ' &HFF). Boxes 55, 57, 64 and 66 read that back as -1; the other word boxes show 65535.
        If (Value < 0) Then Value += 65536
        ' And &HFF keeps the low 8 bits. For 10000 (&H2710) this stores &H10 at 128.
        Form1.DevCalImage(128) = (Value And &HFF)
        ' Integer division by 256 gives the high byte: 10000 \ 256 = 39 (&H27). After the negative
        ' adjustment the result is at most 255 for any value up to 65535.
        Form1.DevCalImage(129) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_33.Text)
        If (Value < 0) Then Value += 65536
        ' Box 33 uses the pair 130-131, low byte first, as Load_Cal expects.
        Form1.DevCalImage(130) = (Value And &HFF)
        Form1.DevCalImage(131) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_34.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(132) = (Value And &HFF)
        Form1.DevCalImage(133) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_35.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(134) = (Value And &HFF)
        Form1.DevCalImage(135) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_36.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(136) = (Value And &HFF)
        Form1.DevCalImage(137) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_37.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(138) = (Value And &HFF)
        Form1.DevCalImage(139) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_38.Text)
        If (Value < 0) Then Value += 65536
        ' Box 38 writes 140-141. A value of 300 gives 44 at 140 and 1 at 141, since 1*256 + 44 =
        ' 300.
        Form1.DevCalImage(140) = (Value And &HFF)
        Form1.DevCalImage(141) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_39.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(142) = (Value And &HFF)
        Form1.DevCalImage(143) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_40.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(144) = (Value And &HFF)
        Form1.DevCalImage(145) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_41.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(146) = (Value And &HFF)
        Form1.DevCalImage(147) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_42.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(148) = (Value And &HFF)
        Form1.DevCalImage(149) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_43.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(150) = (Value And &HFF)
        Form1.DevCalImage(151) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_44.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(152) = (Value And &HFF)
        Form1.DevCalImage(153) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_45.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(154) = (Value And &HFF)
        Form1.DevCalImage(155) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_46.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(156) = (Value And &HFF)
        Form1.DevCalImage(157) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_47.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(158) = (Value And &HFF)
        ' Box 47 writes its high byte at 159. That is the last byte before the 4-byte value of box
        ' 48.
        Form1.DevCalImage(159) = (Value \ &H100)

        ' Boxes 48-51 return to 4-byte writes at 160, 164, 168 and 172, the offsets Load_Cal
        ' reads.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_48.Text), 160)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_49.Text), 164)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_50.Text), 168)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_51.Text), 172)

        ' Box 52 is written like the other words. On load it is shown unsigned, so an entry of -1
        ' comes back as 65535.
        Value = CDbl_Chk(Form1.TB_Cal_52.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(176) = (Value And &HFF)
        Form1.DevCalImage(177) = (Value \ &H100)

        Value = CDbl_Chk(Form1.TB_Cal_53.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(178) = (Value And &HFF)
        Form1.DevCalImage(179) = (Value \ &H100)

        ' Box 54 writes 180-183. It must stay 4 bytes wide, or the word for box 55 at 184 would be
        ' overwritten.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_54.Text), 180)

        ' Box 55 is one of the four words that Load_Cal reads as signed, so -1 entered here
        ' reloads as -1.
        Value = CDbl_Chk(Form1.TB_Cal_55.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(184) = (Value And &HFF)
        Form1.DevCalImage(185) = (Value \ &H100)
        ' Box 56 writes at 186, between the words at 184 and 190.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_56.Text), 186)
        Value = CDbl_Chk(Form1.TB_Cal_57.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(190) = (Value And &HFF)
        Form1.DevCalImage(191) = (Value \ &H100)
        ' Boxes 58-63 write six consecutive 4-byte values, 192 through 212.
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_58.Text), 192)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_59.Text), 196)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_60.Text), 200)

        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_61.Text), 204)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_62.Text), 208)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_63.Text), 212)

        ' Box 64's word at 216-217 sits between box 63 (212-215) and box 65 (218-221).
        Value = CDbl_Chk(Form1.TB_Cal_64.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(216) = (Value And &HFF)
        Form1.DevCalImage(217) = (Value \ &H100)
        Convert_Double_To_Array(Form1.DevCalImage, CDbl_Chk(Form1.TB_Cal_65.Text), 218)
        ' Box 66 is the last field, writing 222-223. Nothing in this method touches bytes above
        ' 223.
        Value = CDbl_Chk(Form1.TB_Cal_66.Text)
        If (Value < 0) Then Value += 65536
        Form1.DevCalImage(222) = (Value And &HFF)
        Form1.DevCalImage(223) = (Value \ &H100)

    End Sub

    ''' <summary>
    ''' Sets label text only. Relabelling does not change which offset a box reads or writes.
    ''' </summary>
    Public Sub APM_M2_Cal_Text()
        ' LB_Cal_n always labels TB_Cal_n. The label number matches the box number that Load_Cal
        ' and Save_Cal use for offsets.
        Form1.LB_Cal_0.Text = "CalVoltScaleDC 0"
        Form1.LB_Cal_1.Text = "CalVoltScaleDC 1"
        Form1.LB_Cal_2.Text = "CalVoltScaleDC 2"
        Form1.LB_Cal_3.Text = "CalVoltScaleDC 3"
        Form1.LB_Cal_4.Text = "CalVoltScaleDC 4"
        Form1.LB_Cal_5.Text = "CalVoltScaleDC 5"
        Form1.LB_Cal_6.Text = "CalVoltScaleDC 6"
        Form1.LB_Cal_7.Text = "CalVoltScaleDC 7"
        Form1.LB_Cal_8.Text = "CalVoltScaleDC 8"
        Form1.LB_Cal_9.Text = "CalVoltScaleDC 9"
        Form1.LB_Cal_10.Text = "CalVoltScaleDC 10"
        Form1.LB_Cal_11.Text = "CalVoltScaleDC 11"
        Form1.LB_Cal_12.Text = "CalVoltScaleDC 12"
        Form1.LB_Cal_13.Text = "CalVoltScaleDC 13"
        Form1.LB_Cal_14.Text = "CalVoltScaleDC 14"
        Form1.LB_Cal_15.Text = "CalVoltScaleDC 15"
        ' Labels 16-31 name the second group of 4-byte boxes, at offsets 64-124.
        Form1.LB_Cal_16.Text = "CalVoltScaleAC 0"
        Form1.LB_Cal_17.Text = "CalVoltScaleAC 1"
        Form1.LB_Cal_18.Text = "CalVoltScaleAC 2"
        Form1.LB_Cal_19.Text = "CalVoltScaleAC 3"
        Form1.LB_Cal_20.Text = "CalVoltScaleAC 4"
        Form1.LB_Cal_21.Text = "CalVoltScaleAC 5"
        Form1.LB_Cal_22.Text = "CalVoltScaleAC 6"
        Form1.LB_Cal_23.Text = "CalVoltScaleAC 7"
        Form1.LB_Cal_24.Text = "CalVoltScaleAC 8"
        Form1.LB_Cal_25.Text = "CalVoltScaleAC 9"
        Form1.LB_Cal_26.Text = "CalVoltScaleAC 10"
        Form1.LB_Cal_27.Text = "CalVoltScaleAC 11"
        Form1.LB_Cal_28.Text = "CalVoltScaleAC 12"
        Form1.LB_Cal_29.Text = "CalVoltScaleAC 13"
        Form1.LB_Cal_30.Text = "CalVoltScaleAC 14"
        Form1.LB_Cal_31.Text = "CalVoltScaleAC 15"
        ' Labels 32-47 name the 16 word boxes at 128-159, which are shown unsigned.
        Form1.LB_Cal_32.Text = "CalVoltOffset 0"
        Form1.LB_Cal_33.Text = "CalVoltOffset 1"
        Form1.LB_Cal_34.Text = "CalVoltOffset 2"
        Form1.LB_Cal_35.Text = "CalVoltOffset 3"
        Form1.LB_Cal_36.Text = "CalVoltOffset 4"
        Form1.LB_Cal_37.Text = "CalVoltOffset 5"
        Form1.LB_Cal_38.Text = "CalVoltOffset 6"
        Form1.LB_Cal_39.Text = "CalVoltOffset 7"
        Form1.LB_Cal_40.Text = "CalVoltOffset 8"
        Form1.LB_Cal_41.Text = "CalVoltOffset 9"
        Form1.LB_Cal_42.Text = "CalVoltOffset 10"
        Form1.LB_Cal_43.Text = "CalVoltOffset 11"
        Form1.LB_Cal_44.Text = "CalVoltOffset 12"
        Form1.LB_Cal_45.Text = "CalVoltOffset 13"
        Form1.LB_Cal_46.Text = "CalVoltOffset 14"
        Form1.LB_Cal_47.Text = "CalVoltOffset 15"
        ' Labels 48-51 sit on the 4-byte boxes at 160-172.
        Form1.LB_Cal_48.Text = "CalCurScaleDC 0"
        Form1.LB_Cal_49.Text = "CalCurScaleDC 1"
        Form1.LB_Cal_50.Text = "CalCurScaleAC 0"
        Form1.LB_Cal_51.Text = "CalCurScaleAC 1"
        ' Labels 52-53 are the two unsigned words at 176 and 178.
        Form1.LB_Cal_52.Text = "CalCurOffset 0"
        Form1.LB_Cal_53.Text = "CalCurOffset 1"
        Form1.LB_Cal_54.Text = "CalADC16Scale"
        ' Box 55 is a signed word, so an offset entered here may be negative.
        Form1.LB_Cal_55.Text = "CalADC16Offset"
        Form1.LB_Cal_56.Text = "CalUnusedScale"
        Form1.LB_Cal_57.Text = "CalUnusedOffset"
        Form1.LB_Cal_58.Text = "CalFreqScale"
        ' Labels 59-62 match the names APM_CT_Cal_Text gives the same boxes. The boxes read and
        ' write 196, 200, 204 and 208 under either labelling.
        Form1.LB_Cal_59.Text = "CalScale SP1"
        Form1.LB_Cal_60.Text = "CalOffset SP1"
        Form1.LB_Cal_61.Text = "CalScale SP2"
        Form1.LB_Cal_62.Text = "CalOffset SP2"
        Form1.LB_Cal_63.Text = "CalScale 1"
        ' Box 64 is a signed word at 216 and box 66 a signed word at 222. The scale boxes 63 and
        ' 65 between them are 4-byte values.
        Form1.LB_Cal_64.Text = "CalOffset 1"
        Form1.LB_Cal_65.Text = "CalScale 2"
        Form1.LB_Cal_66.Text = "CalOffset 2"

    End Sub
    ''' <summary>
    ''' Only boxes 0, 1 and 59-62 are named. Load and save still move all 67 fields.
    ''' </summary>
    Public Sub APM_CT_Cal_Text()
        ' Under this labelling, "Current Scale" and "Current Offset" are boxes 0 and 1. Both are
        ' 4-byte values at offsets 0 and 4, even though the offset label suggests a word.
        Form1.LB_Cal_0.Text = "Current Scale"
        Form1.LB_Cal_1.Text = "Current Offset"
        Form1.LB_Cal_2.Text = "Not Used"
        Form1.LB_Cal_3.Text = "Not Used"
        Form1.LB_Cal_4.Text = "Not Used"
        Form1.LB_Cal_5.Text = "Not Used"
        Form1.LB_Cal_6.Text = "Not Used"
        Form1.LB_Cal_7.Text = "Not Used"
        Form1.LB_Cal_8.Text = "Not Used"
        Form1.LB_Cal_9.Text = "Not Used"
        Form1.LB_Cal_10.Text = "Not Used"
        Form1.LB_Cal_11.Text = "Not Used"
        Form1.LB_Cal_12.Text = "Not Used"
        Form1.LB_Cal_13.Text = "Not Used"
        Form1.LB_Cal_14.Text = "Not Used"
        Form1.LB_Cal_15.Text = "Not Used"
        Form1.LB_Cal_16.Text = "Not Used"
        Form1.LB_Cal_17.Text = "Not Used"
        Form1.LB_Cal_18.Text = "Not Used"
        Form1.LB_Cal_19.Text = "Not Used"
        Form1.LB_Cal_20.Text = "Not Used"
        Form1.LB_Cal_21.Text = "Not Used"
        Form1.LB_Cal_22.Text = "Not Used"
        Form1.LB_Cal_23.Text = "Not Used"
        Form1.LB_Cal_24.Text = "Not Used"
        Form1.LB_Cal_25.Text = "Not Used"
        Form1.LB_Cal_26.Text = "Not Used"
        Form1.LB_Cal_27.Text = "Not Used"
        Form1.LB_Cal_28.Text = "Not Used"
        Form1.LB_Cal_29.Text = "Not Used"
        Form1.LB_Cal_30.Text = "Not Used"
        Form1.LB_Cal_31.Text = "Not Used"

        ' The word boxes 32-47 are still loaded and saved with their signed or unsigned rules even
        ' though they are marked "Not Used".
        Form1.LB_Cal_32.Text = "Not Used"
        Form1.LB_Cal_33.Text = "Not Used"
        Form1.LB_Cal_34.Text = "Not Used"
        Form1.LB_Cal_35.Text = "Not Used"
        Form1.LB_Cal_36.Text = "Not Used"
        Form1.LB_Cal_37.Text = "Not Used"
        Form1.LB_Cal_38.Text = "Not Used"
        Form1.LB_Cal_39.Text = "Not Used"
        Form1.LB_Cal_40.Text = "Not Used"
        Form1.LB_Cal_41.Text = "Not Used"
        Form1.LB_Cal_42.Text = "Not Used"
        Form1.LB_Cal_43.Text = "Not Used"
        Form1.LB_Cal_44.Text = "Not Used"
        Form1.LB_Cal_45.Text = "Not Used"
        Form1.LB_Cal_46.Text = "Not Used"
        Form1.LB_Cal_47.Text = "Not Used"
        Form1.LB_Cal_48.Text = "Not Used"
        Form1.LB_Cal_49.Text = "Not Used"
        Form1.LB_Cal_50.Text = "Not Used"
        Form1.LB_Cal_51.Text = "Not Used"
        Form1.LB_Cal_52.Text = "Not Used"
        Form1.LB_Cal_53.Text = "Not Used"
        Form1.LB_Cal_54.Text = "Not Used"
        Form1.LB_Cal_55.Text = "Not Used"
        Form1.LB_Cal_56.Text = "Not Used"
        Form1.LB_Cal_57.Text = "Not Used"
        Form1.LB_Cal_58.Text = "Not Used"
        ' These four names are the same as in APM_M2_Cal_Text. Switching labelling between the two
        ' leaves boxes 59-62 unchanged.
        Form1.LB_Cal_59.Text = "CalScale SP1"
        Form1.LB_Cal_60.Text = "CalOffset SP1"
        Form1.LB_Cal_61.Text = "CalScale SP2"
        Form1.LB_Cal_62.Text = "CalOffset SP2"
        ' Boxes 63-66 are marked "Not Used" here, though APM_M2_Cal_Text names them.
        Form1.LB_Cal_63.Text = "Not Used"
        Form1.LB_Cal_64.Text = "Not Used"
        Form1.LB_Cal_65.Text = "Not Used"
        Form1.LB_Cal_66.Text = "Not Used"
    End Sub
    ''' <summary>
    ''' Voltage defaults. Mode 0 is written, and 591 = 0 clears every flag bit. The ratios at 599
    ''' and 608 are not written here.
    ''' </summary>
    Public Sub APM_M2_GoLoadVmDefaults()

        ' Byte 592 is the mode code that APM_M2_XferDevMemImg2Form turns into a button. 0 checks
        ' VM, 1 AM and 2 FM.
        Form1.DevMemImgWorking(592) = 0
        ' Zeroing 591 clears any CT, PT or offset-threshold flag left from an earlier mode, so the
        ' form shows None, None and zero-cross.
        Form1.DevMemImgWorking(591) = 0
        ' The defaults pass through CDbl_Chk as text, just as form entries do. 593/596 are the CT
        ' primary and secondary shown by XferDevMemImg2Form.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 596)
        ' PT primary and secondary both default to 300, the same value XferForm2DevMemImg puts in
        ' a zero PT secondary box.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 605)
        ' Upper and lower thresholds default to 8 and 4, at 611 and 614.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("8.0"), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("4.0"), 614)

        ' Bytes 580-583 hold a 4-character unit label.
        Form1.DevMemImgWorking(580) = Asc("V")
        Form1.DevMemImgWorking(581) = Asc("O")
        Form1.DevMemImgWorking(582) = Asc("L")
        Form1.DevMemImgWorking(583) = Asc("T")

        Dim Value As Int64

        ' Padding to 9 characters makes Mid always return 9 characters for comparison with the
        ' 9-character cases. A Nothing firmware string joins as empty, becomes nine spaces and
        ' takes Case Else.
        Select Case Mid(Form1.ApmDeviceProductFirmware & Space(9), 1, 9)

            Case "022173-07"
                ' 10 fits in one byte, so 560 gets 10 and 561 gets 0.
                Value = 10
                ' Bytes 560-561 and 562-563 each hold a low-byte-first word.
                Form1.DevMemImgWorking(560) = Value Mod 256
                ' The / operator gives a Double, and assigning it to a Byte rounds. 10 / 256 is
                ' about 0.04, so 0 is stored.
                Form1.DevMemImgWorking(561) = Value / 256
                ' The second word is 0, so both 562 and 563 get 0.
                Value = 0
                Form1.DevMemImgWorking(562) = Value Mod 256
                Form1.DevMemImgWorking(563) = Value / 256

                ' All 16 text bytes, 564-579, are written, so no characters from an earlier mode
                ' remain.
                Form1.DevMemImgWorking(564) = Asc(" ")
                Form1.DevMemImgWorking(565) = Asc("1")
                Form1.DevMemImgWorking(566) = Asc("0")
                Form1.DevMemImgWorking(567) = Asc(" ")
                Form1.DevMemImgWorking(568) = Asc("7")
                Form1.DevMemImgWorking(569) = Asc("-")
                Form1.DevMemImgWorking(570) = Asc("5")

                Form1.DevMemImgWorking(571) = Asc(" ")
                Form1.DevMemImgWorking(572) = Asc("5")

                Form1.DevMemImgWorking(573) = Asc(" ")
                Form1.DevMemImgWorking(574) = Asc("2")
                Form1.DevMemImgWorking(575) = Asc("-")
                Form1.DevMemImgWorking(576) = Asc("5")
                Form1.DevMemImgWorking(577) = Asc("0")
                Form1.DevMemImgWorking(578) = Asc(" ")
                Form1.DevMemImgWorking(579) = Asc(" ")
            ' Any other firmware, including an empty or shorter string padded with spaces, gets
            ' these values.
            Case Else
                ' 600 needs two bytes, unlike the 10 written in the other case.
                Value = 600
                Form1.DevMemImgWorking(560) = Value Mod 256
                ' Word stored low byte first: 600 gives byte 560 = 88 and byte 561 = 2 (2*256 +
                ' 88).
                Form1.DevMemImgWorking(561) = Value / 256
                ' The second word is 0 here too, so only the first word differs between the two
                ' cases.
                Value = 0
                Form1.DevMemImgWorking(562) = Value Mod 256
                Form1.DevMemImgWorking(563) = Value / 256

                ' This case also writes all 16 text bytes, 564-579, so no characters from an
                ' earlier mode remain.
                Form1.DevMemImgWorking(564) = Asc(" ")
                Form1.DevMemImgWorking(565) = Asc("6")
                Form1.DevMemImgWorking(566) = Asc("0")
                Form1.DevMemImgWorking(567) = Asc("0")
                Form1.DevMemImgWorking(568) = Asc("4")
                Form1.DevMemImgWorking(569) = Asc("5")
                Form1.DevMemImgWorking(570) = Asc("0")

                Form1.DevMemImgWorking(571) = Asc("3")
                Form1.DevMemImgWorking(572) = Asc("0")
                Form1.DevMemImgWorking(573) = Asc("0")

                Form1.DevMemImgWorking(574) = Asc("1")
                Form1.DevMemImgWorking(575) = Asc("5")
                Form1.DevMemImgWorking(576) = Asc("0")
                Form1.DevMemImgWorking(577) = Asc("0")

                Form1.DevMemImgWorking(578) = Asc(" ")
                Form1.DevMemImgWorking(579) = Asc(" ")

        End Select
    End Sub

    ''' <summary>
    ''' Current defaults. Both Select blocks branch on the same firmware key, so a new model needs a
    ''' case in each.
    ''' </summary>
    Public Sub APM_M2_GoLoadAmDefaults()

        ' Mode code 1 makes APM_M2_XferDevMemImg2Form check the AM button.
        Form1.DevMemImgWorking(592) = 1
        ' Byte 591 is cleared so no CT, PT or offset-threshold flag carries over from before the
        ' defaults.
        Form1.DevMemImgWorking(591) = 0
        ' The CT, PT and threshold defaults are the same numbers the voltage defaults write.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("8.0"), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("4.0"), 614)

        Dim Value As Int64

        ' This first Select writes only the 4-byte unit label at 580-583. The words and the text
        ' are handled by the second Select.
        Select Case Mid(Form1.ApmDeviceProductFirmware & Space(9), 1, 9)

            Case "022173-07"
                Form1.DevMemImgWorking(580) = Asc("M")
                Form1.DevMemImgWorking(581) = Asc("A")
                Form1.DevMemImgWorking(582) = Asc(" ")
                Form1.DevMemImgWorking(583) = Asc(" ")

            ' A second firmware key is listed here that the voltage defaults do not have. For
            ' voltage it falls into Case Else.
            Case "022173-14"
                Form1.DevMemImgWorking(580) = Asc("U")
                Form1.DevMemImgWorking(581) = Asc("A")
                Form1.DevMemImgWorking(582) = Asc(" ")
                Form1.DevMemImgWorking(583) = Asc(" ")
            Case Else

                ' The fall-through label uses all four bytes, with no trailing spaces.
                Form1.DevMemImgWorking(580) = Asc("A")
                Form1.DevMemImgWorking(581) = Asc("M")
                Form1.DevMemImgWorking(582) = Asc("P")
                Form1.DevMemImgWorking(583) = Asc("S")
        End Select


        ' The second Select uses the same 9-character key as the first, so a firmware string
        ' always takes matching branches in both blocks.
        Select Case Mid(Form1.ApmDeviceProductFirmware & Space(9), 1, 9)

            Case "022173-07"
                ' 50 / 256 is about 0.2, which rounds to 0, so 560 gets 50 and 561 gets 0.
                Value = 50
                Form1.DevMemImgWorking(560) = Value Mod 256
                Form1.DevMemImgWorking(561) = Value / 256
                Value = 0
                Form1.DevMemImgWorking(562) = Value Mod 256
                Form1.DevMemImgWorking(563) = Value / 256

                Form1.DevMemImgWorking(564) = Asc(" ")
                Form1.DevMemImgWorking(565) = Asc("5")
                Form1.DevMemImgWorking(566) = Asc("0")
                Form1.DevMemImgWorking(567) = Asc(" ")
                Form1.DevMemImgWorking(568) = Asc(" ")
                Form1.DevMemImgWorking(569) = Asc(" ")
                Form1.DevMemImgWorking(570) = Asc(" ")

                Form1.DevMemImgWorking(571) = Asc(" ")
                Form1.DevMemImgWorking(572) = Asc("2")
                Form1.DevMemImgWorking(573) = Asc("5")
                Form1.DevMemImgWorking(574) = Asc(" ")
                Form1.DevMemImgWorking(575) = Asc(" ")
                Form1.DevMemImgWorking(576) = Asc(" ")

                Form1.DevMemImgWorking(577) = Asc("0")
                Form1.DevMemImgWorking(578) = Asc(" ")
                Form1.DevMemImgWorking(579) = Asc(" ")
            ' Here the two words are 200 and 0, and the 16 text bytes are rewritten in full.
            Case "022173-14"

                ' 200 uses integer division, so 561 = 200 \ 256 = 0 and 560 = 200.
                Value = 200
                Form1.DevMemImgWorking(560) = Value Mod 256
                Form1.DevMemImgWorking(561) = Value \ 256
                Value = 0
                Form1.DevMemImgWorking(562) = Value Mod 256
                Form1.DevMemImgWorking(563) = Value / 256

                Form1.DevMemImgWorking(564) = Asc(" ")
                Form1.DevMemImgWorking(565) = Asc("2")
                Form1.DevMemImgWorking(566) = Asc("0")
                Form1.DevMemImgWorking(567) = Asc("0")
                Form1.DevMemImgWorking(568) = Asc("1")
                Form1.DevMemImgWorking(569) = Asc("5")
                Form1.DevMemImgWorking(570) = Asc("0")

                Form1.DevMemImgWorking(571) = Asc("1")
                Form1.DevMemImgWorking(572) = Asc("0")
                Form1.DevMemImgWorking(573) = Asc("0")
                Form1.DevMemImgWorking(574) = Asc(" ")

                Form1.DevMemImgWorking(575) = Asc("5")
                Form1.DevMemImgWorking(576) = Asc("0")
                Form1.DevMemImgWorking(577) = Asc("0")
                Form1.DevMemImgWorking(578) = Asc(" ")
                Form1.DevMemImgWorking(579) = Asc(" ")
            Case Else
                ' The fall-through value 5 stores 560 = 5 and 561 = 0, because 5 / 256 rounds to
                ' 0.
                Value = 5
                Form1.DevMemImgWorking(560) = Value Mod 256
                Form1.DevMemImgWorking(561) = Value / 256
                Value = 0
                Form1.DevMemImgWorking(562) = Value Mod 256
                Form1.DevMemImgWorking(563) = Value / 256

                Form1.DevMemImgWorking(564) = Asc(" ")
                Form1.DevMemImgWorking(565) = Asc("5")
                Form1.DevMemImgWorking(566) = Asc(" ")
                Form1.DevMemImgWorking(567) = Asc(" ")
                Form1.DevMemImgWorking(568) = Asc(" ")
                Form1.DevMemImgWorking(569) = Asc(" ")
                Form1.DevMemImgWorking(570) = Asc(" ")

                Form1.DevMemImgWorking(571) = Asc("2")
                Form1.DevMemImgWorking(572) = Asc("-")
                Form1.DevMemImgWorking(573) = Asc("5")
                Form1.DevMemImgWorking(574) = Asc(" ")
                Form1.DevMemImgWorking(575) = Asc(" ")
                Form1.DevMemImgWorking(576) = Asc(" ")

                Form1.DevMemImgWorking(577) = Asc("0")
                Form1.DevMemImgWorking(578) = Asc(" ")
                Form1.DevMemImgWorking(579) = Asc(" ")

        End Select
    End Sub

    ''' <summary>
    ''' Milliamp defaults apply the same values regardless of firmware.
    ''' </summary>
    Public Sub APM_M2_GoLoadMaDefaults()

        ' Milliamp uses mode code 1, the same as AM, so the form checks the AM button for these
        ' defaults too.
        Form1.DevMemImgWorking(592) = 1
        Form1.DevMemImgWorking(591) = 0
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("8.0"), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("4.0"), 614)

        ' The label starts with a lowercase "m", unlike the "MA" label written for one firmware in
        ' the current defaults.
        Form1.DevMemImgWorking(580) = Asc("m")
        Form1.DevMemImgWorking(581) = Asc("A")
        Form1.DevMemImgWorking(582) = Asc(" ")
        Form1.DevMemImgWorking(583) = Asc(" ")

        ' 200 is split with Mod and integer division, giving 560 = 200 and 561 = 0.
        Dim Value As Int64 = 200
        Form1.DevMemImgWorking(560) = Value Mod 256
        Form1.DevMemImgWorking(561) = Value \ 256
        Value = 0
        Form1.DevMemImgWorking(562) = Value Mod 256
        Form1.DevMemImgWorking(563) = Value / 256

        ' The text bytes match the "022173-14" case of the current defaults, written here for
        ' every firmware.
        Form1.DevMemImgWorking(564) = Asc(" ")
        Form1.DevMemImgWorking(565) = Asc("2")
        Form1.DevMemImgWorking(566) = Asc("0")
        Form1.DevMemImgWorking(567) = Asc("0")
        Form1.DevMemImgWorking(568) = Asc("1")
        Form1.DevMemImgWorking(569) = Asc("5")
        Form1.DevMemImgWorking(570) = Asc("0")

        Form1.DevMemImgWorking(571) = Asc("1")
        Form1.DevMemImgWorking(572) = Asc("0")
        Form1.DevMemImgWorking(573) = Asc("0")
        Form1.DevMemImgWorking(574) = Asc(" ")

        Form1.DevMemImgWorking(575) = Asc("5")
        Form1.DevMemImgWorking(576) = Asc("0")
        Form1.DevMemImgWorking(577) = Asc("0")
        Form1.DevMemImgWorking(578) = Asc(" ")
        Form1.DevMemImgWorking(579) = Asc(" ")

    End Sub

    ''' <summary>
    ''' Frequency defaults: mode 2, with words 65 and 45 at 560 and 562.
    ''' </summary>
    Public Sub APM_M2_GoLoadFmDefaults()

        ' Mode code 2 makes APM_M2_XferDevMemImg2Form check the FM button.
        Form1.DevMemImgWorking(592) = 2
        Form1.DevMemImgWorking(591) = 0
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("5.0"), 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("300.0"), 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("8.0"), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk("4.0"), 614)

        ' The 2-byte label is padded with two spaces to fill all four bytes at 580-583.
        Form1.DevMemImgWorking(580) = Asc("H")
        Form1.DevMemImgWorking(581) = Asc("Z")
        Form1.DevMemImgWorking(582) = Asc(" ")
        Form1.DevMemImgWorking(583) = Asc(" ")

        ' 65 / 256 is about 0.25 and rounds to 0, so 560 = 65 and 561 = 0. Likewise 562 = 45 and
        ' 563 = 0.
        Dim Value As Int64 = 65
        Form1.DevMemImgWorking(560) = Value Mod 256
        Form1.DevMemImgWorking(561) = Value / 256
        Value = 45
        Form1.DevMemImgWorking(562) = Value Mod 256
        Form1.DevMemImgWorking(563) = Value / 256

        ' All 16 text bytes, 564-579, are written, so text from a previous mode does not remain.
        Form1.DevMemImgWorking(564) = Asc(" ")
        Form1.DevMemImgWorking(565) = Asc("6")
        Form1.DevMemImgWorking(566) = Asc("5")
        Form1.DevMemImgWorking(567) = Asc(" ")
        Form1.DevMemImgWorking(568) = Asc(" ")
        Form1.DevMemImgWorking(569) = Asc("6")
        Form1.DevMemImgWorking(570) = Asc("0")

        Form1.DevMemImgWorking(571) = Asc(" ")
        Form1.DevMemImgWorking(572) = Asc("5")
        Form1.DevMemImgWorking(573) = Asc("5")
        Form1.DevMemImgWorking(574) = Asc(" ")

        Form1.DevMemImgWorking(575) = Asc("5")
        Form1.DevMemImgWorking(576) = Asc("0")
        Form1.DevMemImgWorking(577) = Asc("4")
        Form1.DevMemImgWorking(578) = Asc("5")
        Form1.DevMemImgWorking(579) = Asc(" ")
    End Sub
    ''' <summary>
    ''' Shows the meter-mode fields of DevMemImgWorking on the form.
    ''' </summary>
    Public Sub APM_M2_XferDevMemImg2Form()

        ' Only codes 0-2 are handled. Any other value leaves the mode buttons as they were.
        Select Case Form1.DevMemImgWorking(592)
            ' Each code checks one button. Setting Checked on a radio button unchecks the others
            ' in its container, so only one mode button stays checked.
            Case 0
                Form1.APM_M2_RB_Mode_VM.Checked = True
            Case 1
                Form1.APM_M2_RB_Mode_AM.Checked = True
            Case 2
                Form1.APM_M2_RB_Mode_FM.Checked = True
        End Select

        ' Byte 591 flags in meter mode: bit 0 external CT, bit 1 external PT, bit 2 offset
        ' threshold.
        If (Form1.DevMemImgWorking(591) And &H1) > 0 Then
            ' Each flag drives a pair of buttons. The Else branch checks None, so the pair always
            ' follows the bit rather than keeping an earlier state.
            Form1.APM_M2_RB_ExtCT_CT.Checked = True
        Else
            Form1.APM_M2_RB_ExtCT_None.Checked = True
        End If

        ' CT primary and secondary are 3-byte values at 593 and 596. The PT pair is at 602/605 and
        ' the thresholds at 611/614.
        Form1.APM_M2_TB_ExtCT_Pri.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 593)
        ' The ratio at 599 is not read back. Only primary and secondary are shown, and the ratio
        ' is recomputed on the next save.
        Form1.APM_M2_TB_ExtCT_Sec.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 596)

        ' Bit 1 of 591 selects PT, and the Else branch checks None.
        If (Form1.DevMemImgWorking(591) And &H2) > 0 Then
            Form1.APM_M2_RB_ExtPT_PT.Checked = True
        Else
            Form1.APM_M2_RB_ExtPT_None.Checked = True
        End If

        ' PT primary and secondary come from 602 and 605. The ratio at 608 is not shown.
        Form1.APM_M2_TB_ExtPT_Pri.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 602)
        Form1.APM_M2_TB_ExtPT_Sec.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 605)

        ' Bit 2 set selects the offset threshold, and clear selects zero-cross.
        If (Form1.DevMemImgWorking(591) And &H4) > 0 Then
            Form1.APM_M2_RB_Threshold_Offset.Checked = True
        Else
            Form1.APM_M2_RB_Threshold_ZeroCross.Checked = True
        End If

        ' The thresholds at 611 and 614 are shown whichever threshold button is checked.
        Form1.APM_M2_TB_Threshold_Upper.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 611)
        Form1.APM_M2_TB_Threshold_Lower.Text = Convert_Array_To_Single(Form1.DevMemImgWorking, 614)

    End Sub

    ''' <summary>
    ''' Reads the same byte 591 as APM_M2_XferDevMemImg2Form, with different bit meanings. The mode
    ''' decides which reader applies.
    ''' </summary>
    Public Sub APM_Rate_XferDevMemImg2Form()

        ' Bit 1 of 591 picks RT when set and RF when clear.
        If (Form1.DevMemImgWorking(591) And &H2) > 0 Then
            Form1.APM_M2_RB_Mode_RT.Checked = True
        Else
            Form1.APM_M2_RB_Mode_RF.Checked = True
        End If

        ' Bits 4-5 form one field: 3 is PPH, 1 RPM, 2 Hz and 0 KHz.
        If (Form1.DevMemImgWorking(591) And &H30) = &H30 Then
            ' A two-bit field needs equality tests on the masked value. Testing for a nonzero
            ' value would treat 1 and 2 like 3.
            Form1.APM_MS_RB_TB_PPH.Checked = True
        ElseIf (Form1.DevMemImgWorking(591) And &H30) = &H10 Then
            Form1.APM_MS_RB_TB_RPM.Checked = True
        ElseIf (Form1.DevMemImgWorking(591) And &H30) = &H20 Then
            Form1.APM_MS_RB_TB_Hz.Checked = True
        Else
            ' Only code 0 reaches this branch, because the earlier tests have taken 1, 2 and 3.
            Form1.APM_MS_RB_TB_KHz.Checked = True
        End If

        ' Bits 2-3 form one field: 3 is minutes, 1 seconds, 2 ms and 0 µs. In meter mode, bit 2
        ' alone means offset threshold.
        If (Form1.DevMemImgWorking(591) And &HC) = &HC Then
            ' The masked value &HC means both bits are set, so the code is 3.
            Form1.APM_MS_RB_TB_Min.Checked = True
        ElseIf (Form1.DevMemImgWorking(591) And &HC) = &H4 Then
            Form1.APM_MS_RB_TB_Sec.Checked = True
        ElseIf (Form1.DevMemImgWorking(591) And &HC) = &H8 Then
            Form1.APM_MS_RB_TB_mS.Checked = True
        Else
            ' Code 0, meaning neither bit 2 nor bit 3 is set, lands here.
            Form1.APM_MS_RB_TB_uS.Checked = True
        End If

        If (Form1.DevMemImgWorking(591) And &H1) > 0 Then
            ' Bit 0 of 591 set checks the rising-edge button. In meter mode the same bit means
            ' external CT.
            Form1.RB_ED_R.Checked = True
        Else
            Form1.RB_ED_F.Checked = True
        End If

        ' The stored thousandths are divided back: 2500 shows as 2.5.
        Form1.TB_M_UT.Text = Convert_Array_To_UInt32(Form1.DevMemImgWorking, 617) / 1000.0
        ' The value at 621 uses the same thousandths scaling. Its offset is 4 above 617, the width
        ' of a UInt32.
        Form1.TB_M_ET.Text = Convert_Array_To_UInt32(Form1.DevMemImgWorking, 621) / 1000.0
    End Sub

    ''' <summary>
    ''' Writes the meter-mode form into DevMemImgWorking, including derived CT and PT ratios.
    ''' </summary>
    Public Sub APM_M2_XferForm2DevMemImg()

        ' FM wins over AM; if neither is checked, mode 0 is written.
        If Form1.APM_M2_RB_Mode_FM.Checked Then
            ' FM is tested first, so if both FM and AM were checked, mode 2 is written.
            Form1.DevMemImgWorking(592) = 2
        ElseIf Form1.APM_M2_RB_Mode_AM.Checked Then
            Form1.DevMemImgWorking(592) = 1
        Else
            Form1.DevMemImgWorking(592) = 0
        End If

        ' Bits are only ORed into 591 here. The caller, TransferFormToDevMemImgWorking, clears the
        ' whole image first, so an unchecked button leaves its bit clear.
        If Form1.APM_M2_RB_ExtCT_CT.Checked Then
            ' The OR keeps any bits already set in 591 and only adds bit 0.
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H1
        End If

        ' The button is tested a second time so the ratio logic stays separate from the flag
        ' update above.
        If Form1.APM_M2_RB_ExtCT_CT.Checked Then
            ' Prevents division by zero in the ratio below. The secondary is checked only when CT
            ' is selected; otherwise a zero is still stored at 596.
            If CDbl_Chk(Form1.APM_M2_TB_ExtCT_Sec.Text) = 0 Then
                ' The warning appears before the ratio is computed, so the user sees why the box
                ' changes.
                MsgBox("CT Output cannot be 0, Reset to 5", MsgBoxStyle.Exclamation, "Error")
                ' The box text becomes "5". Both the ratio on the next line and the secondary
                ' write at 596 then use 5.
                Form1.APM_M2_TB_ExtCT_Sec.Text = "5"
            End If
            ' The ratio is stored at 599: primary 100 over secondary 5 stores 20.
            Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtCT_Pri.Text) / CDbl_Chk(Form1.APM_M2_TB_ExtCT_Sec.Text), 599)
        Else
            ' In the cal image this writer's fields sit 4 bytes apart, one more than the 3-byte
            ' slots used here. Keep the writes to 602 further down after this line.
            Convert_Double_To_Array(Form1.DevMemImgWorking, 1.0, 599)
        End If

        ' Primary and secondary are stored even with no CT selected, so the form shows them again
        ' on reload.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtCT_Pri.Text), 593)
        ' The secondary is read back from the box after any reset, so 596 and the form agree.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtCT_Sec.Text), 596)

        If Form1.APM_M2_RB_ExtPT_PT.Checked Then
            ' PT adds bit 1 to 591 without disturbing the CT bit set above.
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H2
        End If

        If Form1.APM_M2_RB_ExtPT_PT.Checked Then
            If CDbl_Chk(Form1.APM_M2_TB_ExtPT_Sec.Text) = 0 Then
                ' As in the CT branch, the warning comes first and the box is then reset, here to
                ' 300.
                MsgBox("PT Output cannot be 0, Reset to 300", MsgBoxStyle.Exclamation, "Error")
                ' The reset text "300" is also what gets stored at 605 a few lines further on.
                Form1.APM_M2_TB_ExtPT_Sec.Text = "300"
            End If
            ' The ratio is stored at 608: 600 over 120 stores 5.
            Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtPT_Pri.Text) / CDbl_Chk(Form1.APM_M2_TB_ExtPT_Sec.Text), 608)
        Else
            ' Same rule as the CT branch. The threshold write at 611 further down must stay after
            ' this line.
            Convert_Double_To_Array(Form1.DevMemImgWorking, 1.0, 608)
        End If

        ' PT primary and secondary are stored whether or not PT is selected, matching the CT
        ' handling above.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtPT_Pri.Text), 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_ExtPT_Sec.Text), 605)

        If Form1.APM_M2_RB_Threshold_Offset.Checked Then
            ' Bit 2 is set only for the offset threshold. Zero-cross leaves it clear, and
            ' XferDevMemImg2Form reads clear as zero-cross.
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H4
        End If


        ' Threshold values are stored for either threshold choice, so switching back to offset
        ' shows them again.
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_Threshold_Upper.Text), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.APM_M2_TB_Threshold_Lower.Text), 614)

    End Sub

    ''' <summary>
    ''' Mirrors APM_Rate_XferDevMemImg2Form: it packs the edge, rate mode, rate units and time base
    ''' into byte 591, then stores the two thousandths values at 617 and 621.
    ''' </summary>
    Public Sub APM_Rate_XferForm2DevMemImg()

        ' Clears 591 first, so only the buttons checked now set bits. RF, KHz, uS and the falling
        ' edge are the all-zero codes, so they need no branch.
        Form1.DevMemImgWorking(591) = 0

        ' Rising edge sets bit 0. Falling edge leaves it clear, which reads back as falling.
        If Form1.RB_ED_R.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H1
        End If

        ' RT sets bit 1. RF needs no code because its value is 0.
        If Form1.APM_M2_RB_Mode_RT.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H2
        End If

        ' PPH is tested first, so if several buttons were checked, only the first in this order
        ' counts. With none of the three checked, bits 4-5 stay 0, which reads back as KHz.
        If Form1.APM_MS_RB_TB_PPH.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H30
        ElseIf Form1.APM_MS_RB_TB_RPM.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H10
        ElseIf Form1.APM_MS_RB_TB_Hz.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H20
        End If

        ' Minutes sets both bits 2 and 3. With none of the three checked, the field stays 0, which
        ' reads back as µs.
        If Form1.APM_MS_RB_TB_Min.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &HC
        ElseIf Form1.APM_MS_RB_TB_Sec.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H4
        ElseIf Form1.APM_MS_RB_TB_mS.Checked Then
            Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or &H8
        End If

        ' Stored in thousandths as a UInt32: 2.5 becomes 2500. Entries below 0 or above
        ' 4294967.295 do not fit a UInt32.
        Convert_UInt32_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_M_UT.Text) * 1000.0, 617)

        ' The second value goes to 621. A box holding 0.001 stores 1.
        Convert_UInt32_To_Array(Form1.DevMemImgWorking, CDbl_Chk(Form1.TB_M_ET.Text) * 1000.0, 621)
        ' Rate settings are written with mode code 0.
        Form1.DevMemImgWorking(592) = 0

    End Sub


    ''' <summary>
    ''' Copies the old-layout image into LocalImg, then zeroes DevMemImgWorking and rebuilds only
    ''' the fields every model shares. Any byte not written below stays zero. The model converters
    ''' read LocalImg, so this must run first. DevMemImgWorking needs at least 1024 entries, or the
    ''' copy throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub APM_AllModels_Convert_Old_Rev_MemMap()
        ' Each index is copied to LocalImg before it is zeroed, so one pass both saves the old
        ' image and clears the new one.
        For jj As Int32 = 0 To 1023
            LocalImg(jj) = Form1.DevMemImgWorking(jj)
            Form1.DevMemImgWorking(jj) = &H0
        Next

        ' The 4-byte unit label moves from 16-19 to 580-583.
        Form1.DevMemImgWorking(580) = LocalImg(16)
        ' The four label bytes are copied as they are, with no character conversion.
        Form1.DevMemImgWorking(581) = LocalImg(17)
        Form1.DevMemImgWorking(582) = LocalImg(18)
        Form1.DevMemImgWorking(583) = LocalImg(19)
        ' Old byte 1 bits 0-1 map to new byte 588 bits 6-7 in reverse order: 0 gives &HC0, 1 gives
        ' &H80, 2 gives &H40, and 3 sets nothing.
        If (LocalImg(1) And &H3) = &H0 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &HC0
        ' Only one of these three tests can match, because each compares the same 2-bit code with
        ' a different value.
        If (LocalImg(1) And &H3) = &H1 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H80
        If (LocalImg(1) And &H3) = &H2 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H40

        ' Old byte 0 bits 2-3 choose both the low bits of 587 and which old byte is copied to 584:
        ' code 3 uses byte 24, 2 uses 22, 1 uses 20. Code 0 leaves both zero.
        If (LocalImg(0) And &HC) = &HC Then
            ' The code and the copy to 584 move together, so the chosen old byte always matches
            ' the code stored in 587.
            Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H3
            Form1.DevMemImgWorking(584) = LocalImg(24)
        ElseIf (LocalImg(0) And &HC) = &H8 Then
            Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H2
            Form1.DevMemImgWorking(584) = LocalImg(22)
        ElseIf (LocalImg(0) And &HC) = &H4 Then
            Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H1
            Form1.DevMemImgWorking(584) = LocalImg(20)
        End If

        ' Byte 280 is given &HFF as a default. The channel tests further down can replace it.
        Form1.DevMemImgWorking(280) = &HFF

        ' Old 4-byte value at 60 becomes a 3-byte value at 528. Old fields step by 4 and new ones
        ' by 3 throughout.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 60), 528)
        ' Old bytes 26-29 go unchanged to 560-563, the two words that the default routines write
        ' low byte first.
        Form1.DevMemImgWorking(560) = LocalImg(26)
        Form1.DevMemImgWorking(561) = LocalImg(27)
        Form1.DevMemImgWorking(562) = LocalImg(28)
        Form1.DevMemImgWorking(563) = LocalImg(29)

        ' Old byte 6 bits 0 and 1 become bits 4 and 5 of 588, shifted left by 4.
        If (LocalImg(6) And &H1) = 1 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H10
        If (LocalImg(6) And &H2) = 2 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H20

        ' Old byte 0 bits 4 and 5 become bits 2 and 3 of 588, shifted right by 2.
        If (LocalImg(0) And &H10) = &H10 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H4
        If (LocalImg(0) And &H20) = &H20 Then Form1.DevMemImgWorking(588) = Form1.DevMemImgWorking(588) Or &H8

        ' The 16-byte text field moves unchanged from 30-45 to 564-579.
        Form1.DevMemImgWorking(564) = LocalImg(30)
        ' Byte 30 maps to 564, and every later byte keeps the same +534 shift up to 45 to 579.
        Form1.DevMemImgWorking(565) = LocalImg(31)
        Form1.DevMemImgWorking(566) = LocalImg(32)
        Form1.DevMemImgWorking(567) = LocalImg(33)
        Form1.DevMemImgWorking(568) = LocalImg(34)
        Form1.DevMemImgWorking(569) = LocalImg(35)
        Form1.DevMemImgWorking(570) = LocalImg(36)
        Form1.DevMemImgWorking(571) = LocalImg(37)
        Form1.DevMemImgWorking(572) = LocalImg(38)
        Form1.DevMemImgWorking(573) = LocalImg(39)
        Form1.DevMemImgWorking(574) = LocalImg(40)
        Form1.DevMemImgWorking(575) = LocalImg(41)
        Form1.DevMemImgWorking(576) = LocalImg(42)
        Form1.DevMemImgWorking(577) = LocalImg(43)
        Form1.DevMemImgWorking(578) = LocalImg(44)
        Form1.DevMemImgWorking(579) = LocalImg(45)

        ' Old byte 1 bit 2 becomes bit 0 of 589.
        If (LocalImg(1) And &H4) = &H4 Then Form1.DevMemImgWorking(589) = Form1.DevMemImgWorking(589) Or &H1
        ' Old byte 2 (channel 1) and old byte 4 (channel 2) feed bits 4 and 5 of 587 from their
        ' bit 0, and bits 6 and 7 from their bit 3.
        If (LocalImg(2) And &H1) = &H1 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H10
        If (LocalImg(4) And &H1) = &H1 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H20
        If (LocalImg(2) And &H8) = &H8 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H40
        If (LocalImg(4) And &H8) = &H8 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H80

        ' Old 74/78 and old 122/126 are 48 apart, the same spacing as the channel blocks below.
        ' They land in four consecutive 3-byte slots from 531 to 542.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 74), 531)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 78), 534)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 122), 537)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 126), 540)

        ' A channel qualifies only when its bit 0 is set and at least one of bits 2, 4 or 7 is
        ' also set.
        If ((LocalImg(2) And &H1) = &H1) And (((LocalImg(2) And &H4) = &H4) Or ((LocalImg(2) And &H10) = &H10) Or ((LocalImg(2) And &H80) = &H80)) Then
            ' Byte 22 gets bit 0 for channel 1. The same test on old byte 4 sets bit 0 of byte 50
            ' for channel 2.
            Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H1
            ' The three old bytes are ORed into one byte, so their bits merge rather than one of
            ' them being picked.
            Form1.DevMemImgWorking(280) = LocalImg(72) Or LocalImg(70) Or LocalImg(68)
        End If

        ' The channel 2 test has the same shape as the channel 1 test, applied to old byte 4.
        If ((LocalImg(4) And &H1) = &H1) And (((LocalImg(4) And &H4) = &H4) Or ((LocalImg(4) And &H10) = &H10) Or ((LocalImg(4) And &H80) = &H80)) Then
            Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H1
            ' Byte 280 starts at &HFF. If both channel tests pass, this write replaces the value
            ' set by the first channel.
            Form1.DevMemImgWorking(280) = LocalImg(120) Or LocalImg(118) Or LocalImg(116)
        End If

        ' The old 2-bit code in byte 3 (channel 2: byte 5) moves to bits 3-4 of byte 22 (channel
        ' 2: byte 50), shifted left by 3. Code 2 becomes &H10, code 3 becomes &H18, and code 0
        ' sets nothing.
        If (LocalImg(3) And &H3) = &H3 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H18
        ' Each code is tested separately per channel. Only one of the three values can match for a
        ' given channel.
        If (LocalImg(5) And &H3) = &H3 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H18

        ' Code 2 becomes &H10, which is 2 shifted left by 3.
        If (LocalImg(3) And &H3) = &H2 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H10
        If (LocalImg(5) And &H3) = &H2 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H10

        ' Code 1 becomes &H8, which is 1 shifted left by 3.
        If (LocalImg(3) And &H3) = &H1 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H8
        If (LocalImg(5) And &H3) = &H1 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H8

        ' Each pair converts one field for two channels. In the old layout the channel blocks are
        ' 48 bytes apart (98 and 146); in the new one they are 28 apart (1 and 29). Old values are
        ' 4-byte, new ones 3-byte.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 98), 1)
        ' Channel 2 uses the same field, 48 bytes further on in the old image and 28 bytes further
        ' on in the new one.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 146), 29)

        ' The next field follows in 3-byte steps in the new block, 1 then 4 then 7, and in 4-byte
        ' steps in the old one, 98 then 102 then 106.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 102), 4)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 150), 32)
        ' Old bytes 106 and 154 are single bytes. They are passed as whole numbers from 0 to 255
        ' into the 3-byte slots at 7 and 35.
        Convert_Single_To_Array(Form1.DevMemImgWorking, LocalImg(106), 7)
        Convert_Single_To_Array(Form1.DevMemImgWorking, LocalImg(154), 35)

        ' Old fields 82-94 (130-142) follow into new slots 10-21 (38-49), after the 98/102/106
        ' group. The order of fields therefore differs between the layouts.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 82), 10)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 130), 38)

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 86), 13)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 134), 41)

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 90), 16)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 138), 44)

        ' Slot 19 (47) ends at byte 21 (49), right before the flag bytes 22-23 (50-51).
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 94), 19)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 142), 47)

        ' Old bit 4 also counts in the qualification test above. Here it sets bit 7 of the
        ' channel's flag byte.
        If (LocalImg(2) And &H10) = &H10 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H80
        If (LocalImg(4) And &H10) = &H10 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H80

        ' This bit is inverted. New bit 0 of byte 23/51 is set when old bit 2 of byte 3/5 is
        ' clear.
        If ((LocalImg(3) And &H4) <> &H4) Then Form1.DevMemImgWorking(23) = Form1.DevMemImgWorking(23) Or &H1
        ' Channel 2 uses the same inverted rule on old byte 5.
        If ((LocalImg(5) And &H4) <> &H4) Then Form1.DevMemImgWorking(51) = Form1.DevMemImgWorking(51) Or &H1

        ' Old bits 5-6 of byte 2/4 move to new bits 1-2, shifted right by 4. For example, &H40
        ' becomes &H4.
        If (LocalImg(2) And &H60) = &H60 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H6
        ' Both bits set gives &H6, which is &H60 shifted right by 4.
        If (LocalImg(4) And &H60) = &H60 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H6

        ' These tests exclude each other, and code 0 sets neither bit 1 nor bit 2.
        If (LocalImg(2) And &H60) = &H40 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H4
        If (LocalImg(4) And &H60) = &H40 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H4

        If (LocalImg(2) And &H60) = &H20 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H2
        If (LocalImg(4) And &H60) = &H20 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H2

        ' Old bit 2 is each channel's own "Switch SP1/SP2 Output", so channel 1 sets OP1 (&H20)
        ' and channel 2 sets OP2 (&H40).
        If (LocalImg(2) And &H4) = &H4 Then Form1.DevMemImgWorking(22) = Form1.DevMemImgWorking(22) Or &H20
        ' Unlike the other channel pairs, the two lines set different bits, &H20 for channel 1 and
        ' &H40 for channel 2.
        If (LocalImg(4) And &H4) = &H4 Then Form1.DevMemImgWorking(50) = Form1.DevMemImgWorking(50) Or &H40

        ' Old bit 7 becomes bit 1 of byte 23 (51), next to the inverted bit 0 set above.
        If (LocalImg(2) And &H80) = &H80 Then Form1.DevMemImgWorking(23) = Form1.DevMemImgWorking(23) Or &H2
        If (LocalImg(4) And &H80) = &H80 Then Form1.DevMemImgWorking(51) = Form1.DevMemImgWorking(51) Or &H2

        ' These four-byte groups are copied raw, with no number conversion, so their byte format
        ' must match in both layouts.
        Form1.DevMemImgWorking(24) = LocalImg(64)
        ' Channel 1's group at old 64-67 lands at new 24-27, right after its flag bytes.
        Form1.DevMemImgWorking(25) = LocalImg(65)
        Form1.DevMemImgWorking(26) = LocalImg(66)
        Form1.DevMemImgWorking(27) = LocalImg(67)
        ' Channel 2's group at old 112-115 lands at new 52-55. The spacing is the same 48 old and
        ' 28 new.
        Form1.DevMemImgWorking(52) = LocalImg(112)
        Form1.DevMemImgWorking(53) = LocalImg(113)
        Form1.DevMemImgWorking(54) = LocalImg(114)
        Form1.DevMemImgWorking(55) = LocalImg(115)

        ' Old 55-57 go to 555-557 and old 58-59 to 585-586, also byte for byte.
        Form1.DevMemImgWorking(555) = LocalImg(55)
        Form1.DevMemImgWorking(556) = LocalImg(56)
        Form1.DevMemImgWorking(557) = LocalImg(57)
        Form1.DevMemImgWorking(585) = LocalImg(58)
        Form1.DevMemImgWorking(586) = LocalImg(59)

        ' These four bytes end up zero, the same value the opening loop gave them.
        Form1.DevMemImgWorking(549) = &H0
        Form1.DevMemImgWorking(550) = &H0
        Form1.DevMemImgWorking(551) = &H0
        Form1.DevMemImgWorking(552) = &H0

    End Sub

    ''' <summary>
    ''' Call only after APM_AllModels_Convert_Old_Rev_MemMap in the same conversion. It reads
    ''' LocalImg and ORs bits into bytes that routine cleared.
    ''' </summary>
    Public Sub APM_VOLT_Convert_Old_Rev_MemMap()

        ' Old byte 0 bit 1 becomes bit 2 of 587, next to the bits 0-1 code that the shared routine
        ' set.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        ' The old 4-byte values at 46 and 50 become 3-byte values at 522 and 525.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' The new layout holds four 20-entry tables of 3-byte values: 282-341, 342-401, 402-461
        ' and 462-521. Byte 281 holds the entry count, set to 1 here.
        Form1.DevMemImgWorking(281) = 1
        ' jj runs from 0 to 19, so the last slot is 282 + 57 = 339. Its three bytes end at 341,
        ' just before the second table.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282 + 3 * jj)
        Next
        ' The seed points are written after the clearing loop. Swapping the order would zero them
        ' again.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282)
        ' The first table ends up with 0 and 10 in its first two slots and zeros in the rest.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 285)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342)
        ' The second table's first two slots hold 0 and 100.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 100.0, 345)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 402 + 3 * jj)
        Next
        ' The third table is seeded with three points, the others with two.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 402)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 405)
        ' Slots 402, 405 and 408 hold 1, 10 and 10.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 408)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462)
        ' Writing zeros to 462 and 465 leaves the same values the loop already stored.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 465)

        ' Voltage conversion forces mode 0. Byte 591 stays at the zero left by the shared
        ' conversion, so no CT, PT or offset-threshold flag is set.
        Form1.DevMemImgWorking(592) = 0

        ' These are the same CT, PT and threshold numbers that APM_M2_GoLoadVmDefaults writes.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 596)
        ' The CT ratio of 1 goes into a 3-byte slot here, unlike the 4-byte write that
        ' XferForm2DevMemImg uses when no CT is selected.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 599)

        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        ' The PT ratio also defaults to 1, at 608.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        Convert_Single_To_Array(Form1.DevMemImgWorking, 8.0, 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 4.0, 614)

    End Sub

    ''' <summary>
    ''' Same preconditions as the voltage converter. Mode is forced to 1, and the CT settings are
    ''' taken from the old image.
    ''' </summary>
    Public Sub APM_AMP_Convert_Old_Rev_MemMap()

        ' As in every model converter, old byte 0 bit 1 sets bit 2 of 587.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' The table count and four tables are reset exactly as in the voltage converter, so no old
        ' table data survives.
        Form1.DevMemImgWorking(281) = 1
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 285)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 100.0, 345)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 402 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 402)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 405)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 408)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 465)

        ' Current conversion forces mode 1, which the form shows as AM.
        Form1.DevMemImgWorking(592) = 1
        ' Old byte 0 bit 6 becomes the external CT flag, bit 0 of 591.
        If (LocalImg(0) And &H40) = &H40 Then Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or 1
        ' Old 160 and 164 become CT primary and secondary, at new 593 and 596.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 160), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 164), 596)
        ' The old ratio at 176 is copied as stored, not recomputed from primary and secondary.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 176), 599)

        ' The PT fields get fixed defaults, since only CT values come from the old image.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        ' Thresholds keep the defaults 8 and 4.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 8.0, 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 4.0, 614)

    End Sub

    ''' <summary>
    ''' Same preconditions. Mode is forced to 2, and old 160/164 become the thresholds instead of CT
    ''' primary/secondary.
    ''' </summary>
    Public Sub APM_FREQ_Convert_Old_Rev_MemMap()

        ' The shared bit move from old byte 0 bit 1 to 587 bit 2 repeats here.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' The tables are reset, not copied, as in the voltage and current converters.
        Form1.DevMemImgWorking(281) = 1
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 285)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 100.0, 345)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 402 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 402)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 405)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 408)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 465)

        ' Mode 2 shows as FM. Byte 591 stays zero, so CT, PT and offset-threshold all show off.
        Form1.DevMemImgWorking(592) = 2
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 596)
        ' CT and PT ratios are set to 1 even though no CT or PT flag is set.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 599)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        ' Old 160 and 164 are read here as upper and lower thresholds, not as CT values.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 160), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 164), 614)

    End Sub

    ''' <summary>
    ''' Same preconditions. Unlike the voltage, current and frequency converters, this one keeps the
    ''' old table contents.
    ''' </summary>
    Public Sub APM_PROC_Convert_Old_Rev_MemMap()

        ' As in the other converters, old byte 0 bit 1 maps to 587 bit 2.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' Copies the table count and all four 20-entry tables from the old image. Old entries are
        ' 4 bytes apart and new ones 3. Entry jj moves from 184 + 4*jj to 282 + 3*jj; for jj = 19
        ' that is 260 to 339.
        Form1.DevMemImgWorking(281) = LocalImg(504)
        ' Old tables start at 184, 264, 344 and 424, each 80 bytes (20 x 4). New ones start at
        ' 282, 342, 402 and 462, each 60 bytes (20 x 3). The old last entry, at 424 + 76 = 500,
        ' ends at 503, just below the count at 504.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 184 + 4 * jj), 282 + 3 * jj)
        Next
        ' Second table: old 264-343 to new 342-401.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 264 + 4 * jj), 342 + 3 * jj)
        Next
        ' Third table: old 344-423 to new 402-461.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 344 + 4 * jj), 402 + 3 * jj)
        Next
        ' Fourth table: old 424-503 to new 462-521. It ends right before the value written at 522.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 424 + 4 * jj), 462 + 3 * jj)
        Next

        ' The mode code is copied raw from old byte 8. A value outside 0-2 leaves the mode buttons
        ' unchanged when shown on the form.
        Form1.DevMemImgWorking(592) = LocalImg(8)

        ' CT, PT and threshold fields take fixed defaults here, and byte 591 stays zero.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 599)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        Convert_Single_To_Array(Form1.DevMemImgWorking, 8.0, 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 4.0, 614)

    End Sub
    ''' <summary>
    ''' Same preconditions. Mode comes from old byte 8 and CT settings from old 160/164/176; the
    ''' tables are reset rather than copied.
    ''' </summary>
    Public Sub APM_CT_Convert_Old_Rev_MemMap()
        ' The CT converter shares the opening steps of the other model converters.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' Tables are reset as in the voltage converter, not copied as in the process converter.
        Form1.DevMemImgWorking(281) = 1
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 285)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 100.0, 345)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 402 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 402)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 405)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 408)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 465)

        ' The mode byte is copied raw from old byte 8, as in the process converter.
        Form1.DevMemImgWorking(592) = LocalImg(8)
        ' Old byte 0 bit 6 sets the external CT flag, as in the current converter.
        If (LocalImg(0) And &H40) = &H40 Then Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or 1
        ' CT primary, secondary and ratio come from old 160, 164 and 176, the same sources the
        ' current converter uses.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 160), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 164), 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 176), 599)

        ' The PT and threshold fields take fixed defaults.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        Convert_Single_To_Array(Form1.DevMemImgWorking, 8.0, 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 4.0, 614)

    End Sub

    ''' <summary>
    ''' Same preconditions and table copy as the process converter.
    ''' </summary>
    Public Sub APM_MICRO_Convert_Old_Rev_MemMap()

        ' The micro converter begins with the same bit move and the same 46/50 conversion as the
        ' others.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' The table count is copied from old byte 504, as in the process converter.
        Form1.DevMemImgWorking(281) = LocalImg(504)
        ' The four table copies use the same old and new starting offsets as the process
        ' converter.
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 184 + 4 * jj), 282 + 3 * jj)
        Next
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 264 + 4 * jj), 342 + 3 * jj)
        Next
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 344 + 4 * jj), 402 + 3 * jj)
        Next
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 424 + 4 * jj), 462 + 3 * jj)
        Next

        ' The mode is copied raw from old byte 8. CT, PT and threshold fields take fixed defaults.
        Form1.DevMemImgWorking(592) = LocalImg(8)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 5.0, 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 599)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        Convert_Single_To_Array(Form1.DevMemImgWorking, 8.0, 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 4.0, 614)

    End Sub

    ''' <summary>
    ''' Same preconditions. For this model, old 168/172 hold CT primary/secondary and old 160/164
    ''' hold the thresholds, unlike the current and CT converters.
    ''' </summary>
    Public Sub APM_M2_Convert_Old_Rev_MemMap()
        ' This converter begins with the same steps as the other model converters.
        If (LocalImg(0) And &H2) = &H2 Then Form1.DevMemImgWorking(587) = Form1.DevMemImgWorking(587) Or &H4

        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 46), 522)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 50), 525)

        ' The tables are reset to the seeded defaults, not copied from the old image.
        Form1.DevMemImgWorking(281) = 1
        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 282)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 285)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 342)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 100.0, 345)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 402 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 402)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 405)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 10.0, 408)

        For jj As Int16 = 0 To 19
            Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462 + 3 * jj)
        Next
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 462)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 0.0, 465)

        ' The mode is copied raw from old byte 8, and old byte 0 bit 6 sets the CT flag.
        Form1.DevMemImgWorking(592) = LocalImg(8)
        If (LocalImg(0) And &H40) = &H40 Then Form1.DevMemImgWorking(591) = Form1.DevMemImgWorking(591) Or 1
        ' Old 168 and 172 feed CT primary and secondary. The ratio still comes from old 176.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 168), 593)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 172), 596)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 176), 599)

        ' The PT fields take fixed defaults of 300, 300 and ratio 1.
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 602)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 300.0, 605)
        Convert_Single_To_Array(Form1.DevMemImgWorking, 1.0, 608)

        ' Old 160 and 164 become the upper and lower thresholds, the same mapping the frequency
        ' converter uses.
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 160), 611)
        Convert_Single_To_Array(Form1.DevMemImgWorking, Convert_Array_To_Double(LocalImg, 164), 614)

    End Sub

End Module
