' Copies one alarm's settings from Form1's controls into a 38-byte record inside
' Form1.DevMemImgWorkingAlarm, and refreshes the unit captions shown across Form1 from the unit
' radio buttons. Threshold numbers are written by Convert_Double_To_Array, a hand-built encoder
' for 4-byte little-endian IEEE-754 single precision, and Convert_Array_To_Double reads that
' layout back. Convert_Single_To_Array and Convert_Array_To_Single are the matching pair for a
' 3-byte form that keeps only the top 15 fraction bits. The converters work only on the array and
' offset they are given, so the caller must make sure the array reaches Location+2 or Location+3.
Partial Module Functions

    Friend Const DIGCF_DEVICEINTERFACE As Integer = 16

    Public Sub TransferFormToDevMemImgWorkingAlarm(ByVal AlarmIndex As Integer)
        Dim Loc As Int16
        Dim Char1 As Byte
        Dim Char2 As Byte
        Dim Char3 As Byte

        ' Each record is 38 bytes: byte 0 holds the source code, bytes 1-28 hold seven 4-byte
        ' floats, bytes 29-30 are flag bytes and bytes 31-37 hold seven message characters. For
        ' example, AlarmIndex 2 starts at 76. Loc is Int16, so AlarmIndex*38 must stay within
        ' 32767.
        Loc = AlarmIndex * 38 'defines start of record

        ' Every later flag is added with +=, so both flag bytes must be cleared first or the
        ' previous record's bits would add into the new ones.
        Form1.DevMemImgWorkingAlarm(Loc + 29) = 0 'init record to zero
        Form1.DevMemImgWorkingAlarm(Loc + 30) = 0 'init record to zero

        ' When the alarm is disabled, bit 0 of byte 29 stays clear and byte 0 still gets 1.
        ' Otherwise bit 0 is set and a source code is chosen.
        If Form1.RB_Alm_1_S_Disabled.Checked Then
            Form1.DevMemImgWorkingAlarm(Loc + 0) = 1 'default with no alarm selected
        Else
            Form1.DevMemImgWorkingAlarm(Loc + 29) += 1 'add option chosen state

            ' The codes run 0 to 10 in the order of these checks, WE gets &HFF, and 1 is the
            ' fallback when no source button is checked.
            If Form1.RB_Alm_1_S_F.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 0
            ElseIf Form1.RB_Alm_1_S_VLL.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 1
            ElseIf Form1.RB_Alm_1_S_VLN.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 2
            ElseIf Form1.RB_Alm_1_S_A.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 3
            ElseIf Form1.RB_Alm_1_S_W.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 4
            ElseIf Form1.RB_Alm_1_S_VA.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 5
            ElseIf Form1.RB_Alm_1_S_VAR.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 6
            ElseIf Form1.RB_Alm_1_S_PF.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 7
            ElseIf Form1.RB_Alm_1_S_VTHD.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 8
            ElseIf Form1.RB_Alm_1_S_ATHD.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 9
            ElseIf Form1.RB_Alm_1_S_ML.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 10
            ElseIf Form1.RB_Alm_1_S_WE.Checked Then
                Form1.DevMemImgWorkingAlarm(Loc + 0) = &HFF
            Else
                Form1.DevMemImgWorkingAlarm(Loc + 0) = 1 'default
            End If
        End If

        ' These values sit in bits 3-4 of byte 29. &H18 is the Between bit (&H10) plus the Below
        ' bit (&H8), and with none of the three checked both bits stay 0.
        If Form1.RB_Alm_1_T_C_Outside.Checked Then
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H18 'outside of high and low threshold
        End If
        If Form1.RB_Alm_1_T_C_Between.Checked Then
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H10 'NOT active
        End If
        If Form1.RB_Alm_1_T_C_Below.Checked Then
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H8 'active low
        End If
        ' Byte 30 collects bit 0 (flash), bit 1 (message), bit 2 (advanced), bit 3 (sum phases)
        ' and bit 4 (output 3).
        If Form1.RB_Alm_1_T_SumPhase.Checked Then ' sum all phases
            Form1.DevMemImgWorkingAlarm(Loc + 30) += &H8
        End If

        If Form1.CB_Alm_1_T_Advanced.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 30) += &H4
        End If

        ' The seven values go to offsets 1, 5, 9, 13, 17, 21 and 25 as 4-byte little-endian
        ' singles, filling bytes 1-28 without overlap.
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_H_Above.Text), Loc + 1)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_H_Below.Text), Loc + 5)
        ' The track bar holds tenths, so a bar value of 25 is stored as 2.5.
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.Track_Alm_1_T_V_H_Value.Value / 10.0), Loc + 9)

        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_TopUpper.Text), Loc + 13)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_TopLower.Text), Loc + 17)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_BottomUpper.Text), Loc + 21)
        Convert_Double_To_Array(Form1.DevMemImgWorkingAlarm, CDbl_Chk(Form1.TB_Alm_1_T_V_D_BottomLower.Text), Loc + 25)

        ' In byte 29, bit 7 enables the LED and bits 1-2 hold the colour: Red is 2, Green is 4,
        ' and White is 6, which is both bits.
        If Form1.CB_Alm_1_A_LED_Enab.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H80
        End If
        If Form1.RB_Alm_1_A_LED_Flash.Checked Then 'add flash state
            Form1.DevMemImgWorkingAlarm(Loc + 30) += &H1
        End If
        If Form1.RB_Alm_1_A_LED_White.Checked Then 'add color state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H6
        End If
        If Form1.RB_Alm_1_A_LED_Green.Checked Then 'add color state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H4
        End If
        If Form1.RB_Alm_1_A_LED_Red.Checked Then 'add color state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H2
        End If

        ' Outputs 1 and 2 take bits 5 and 6 of byte 29. All eight bits of byte 29 are now in use,
        ' so output 3 goes to bit 4 of byte 30.
        If Form1.CB_Alm_1_A_OP_1_Enab.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H20
        End If
        If Form1.CB_Alm_1_A_OP_2_Enab.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 29) += &H40
        End If
        If Form1.CB_Alm_1_A_OP_3_Enab.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 30) += &H10
        End If

        If Form1.CB_Alm_1_A_Mess_Enab.Checked Then 'add option chosen state
            Form1.DevMemImgWorkingAlarm(Loc + 30) += &H2
        End If
        ' Seven spaces are appended so Mid always finds a character at positions 1-7. "AB" is
        ' stored as 65, 66 and then five 32s, and any text past seven characters is dropped.
        Char1 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 1, 1))
        Char2 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 2, 1))
        Char3 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 3, 1))
        Form1.DevMemImgWorkingAlarm(Loc + 31) = Char1 'convert to ASCII value
        Form1.DevMemImgWorkingAlarm(Loc + 32) = Char2 'convert to ASCII value
        Form1.DevMemImgWorkingAlarm(Loc + 33) = Char3 'convert to ASCII value
        Char1 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 4, 1))
        Char2 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 5, 1))
        Char3 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 6, 1))
        Form1.DevMemImgWorkingAlarm(Loc + 34) = Char1 'convert to ASCII value
        Form1.DevMemImgWorkingAlarm(Loc + 35) = Char2 'convert to ASCII value
        Form1.DevMemImgWorkingAlarm(Loc + 36) = Char3 'convert to ASCII value

        Char1 = Asc(Mid(Form1.Lab_Alm_1_A_Mess_Text.Text & "       ", 7, 1))
        Form1.DevMemImgWorkingAlarm(Loc + 37) = Char1 'convert to ASCII value

    End Sub
    ''' <summary>
    ''' Sets the unit prefix caption for each measured quantity from its V/k/M radio group. Each
    ''' caption is copied to the ML units box and the 4/20 output unit boxes only when that quantity
    ''' is the selected input or output source.
    ''' </summary>
    Public Sub RB_Param_PDC_Units_Update()
        Dim Temp1 As String

        ' If neither of the first two buttons is checked, the mega prefix is the default. The same
        ' three-way pattern repeats for every quantity below.
        If Form1.RB_Param_PDC_Units_VLL.Checked Then
            Temp1 = "V"
        ElseIf Form1.RB_Param_PDC_Units_KVLL.Checked Then
            Temp1 = "kV"
        Else
            Temp1 = "MV"
        End If
        Form1.LB_Param_PDC_Scale_VLL.Text = Temp1
        If Form1.RB_AI_PS_VLL.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_VLL.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        If Form1.RB_Param_PDC_Units_VLN.Checked Then
            Temp1 = "V"
        ElseIf Form1.RB_Param_PDC_Units_KVLN.Checked Then
            Temp1 = "kV"
        Else
            Temp1 = "MV"
        End If
        Form1.LB_Param_PDC_Scale_VLN.Text = Temp1
        If Form1.RB_AI_PS_VLN.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_VLN.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        If Form1.RB_Param_PDC_Units_A.Checked Then
            Temp1 = "A"
        ElseIf Form1.RB_Param_PDC_Units_KA.Checked Then
            Temp1 = "kA"
        Else
            Temp1 = "MA"
        End If
        Form1.LB_Param_PDC_Scale_A.Text = Temp1
        If Form1.RB_AI_PS_A.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_A.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        If Form1.RB_Param_PDC_Units_W.Checked Then
            Temp1 = "W"
        ElseIf Form1.RB_Param_PDC_Units_KW.Checked Then
            Temp1 = "kW"
        Else
            Temp1 = "MW"
        End If
        Form1.LB_Param_PDC_Scale_W.Text = Temp1
        ' The chosen power unit is also written as the caption of the total-power radio button, so
        ' the TP block at the end can read it back.
        Form1.RB_Param_PDC_Units_TW.Text = Temp1
        If Form1.RB_AI_PS_W.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_W.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        If Form1.RB_Param_PDC_Units_VA.Checked Then
            Temp1 = "VA"
        ElseIf Form1.RB_Param_PDC_Units_KVA.Checked Then
            Temp1 = "kVA"
        Else
            Temp1 = "MVA"
        End If
        Form1.LB_Param_PDC_Scale_VA.Text = Temp1
        Form1.RB_Param_PDC_Units_TVA.Text = Temp1
        If Form1.RB_AI_PS_VA.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_VA.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        If Form1.RB_Param_PDC_Units_VAR.Checked Then
            Temp1 = "VAr"
        ElseIf Form1.RB_Param_PDC_Units_KVAR.Checked Then
            Temp1 = "kVAr"
        Else
            Temp1 = "MVAr"
        End If
        Form1.LB_Param_PDC_Scale_VAR.Text = Temp1
        Form1.RB_Param_PDC_Units_TVAr.Text = Temp1
        If Form1.RB_AI_PS_VAR.Checked Then Form1.TB_Param_ML_Units.Text = Temp1
        If Form1.RB_AO_OS_VAR.Checked Then
            Form1.TB_AO_R_4_Units.Text = Temp1
            Form1.TB_AO_R_20_Units.Text = Temp1
        End If

        ' This block reads the captions written above for TW, TVA and TVAr, so it must stay after
        ' those three sections or it would show stale units.
        If Form1.RB_Param_PDC_Units_TW.Checked Then
            Temp1 = Form1.RB_Param_PDC_Units_TW.Text
        ElseIf Form1.RB_Param_PDC_Units_TVA.Checked Then
            Temp1 = Form1.RB_Param_PDC_Units_TVA.Text
        Else
            Temp1 = Form1.RB_Param_PDC_Units_TVAr.Text
        End If
        Form1.LB_Param_PDC_Scale_TP.Text = Temp1

    End Sub
    ''' <summary>
    ''' Decodes the 3-byte float written by Convert_Single_To_Array and rounds it to four
    ''' significant digits. The rounding hides the error left by keeping only 15 fraction bits.
    ''' </summary>
    Public Function Convert_Array_To_Single(ByRef Array() As Byte, ByVal Location As Integer) As Single
        'this version is to save code space and works the variable already allocated
        'from example address저장_1002_0xffff.bin, 3f 80 00 00 = 1
        'from example address저장_1002_0xffff.bin, 41 60 00 00 = 14
        Dim Char0 As Byte
        Dim Char1 As Byte
        Dim Char2 As Byte
        Dim Exp As Double
        Dim Sign As Double
        Dim Frac As Double
        Dim Value As Double
        Dim Power As Int16

        ' Bytes are stored low byte first, so the sign and exponent byte sits at Location+2.
        Char0 = Array(Location + 2)
        Char1 = Array(Location + 1)
        Char2 = Array(Location + 0)

        ' An all-zero field decodes as 0. Every other pattern gets the hidden leading 1, even when
        ' the exponent field is zero.
        If Char0 = 0 And Char1 = 0 And Char2 = 0 Then
            Convert_Array_To_Single = 0 'handle overrange
        Else

            'find sign
            If (Char0 And &H80) Then
                Sign = -1
            Else
                Sign = 1
            End If

            'find exponent
            Exp = (Char0 And &H7F) * 2 'masking off the sign bit
            ' The 8-bit exponent is Char0's low 7 bits shifted left by one, plus the top bit of
            ' Char1. For &H41, &H60 this gives 130, so the scale is 2^3 = 8.
            If (Char1 And &H80) Then
                Exp += 1
            End If
            Exp = 2 ^ (Exp - 127) 'removing the bias of 127

            'find fractional amount
            Frac = (Char1 And &H7F) * 256 + Char2 'masking off sign bit
            ' There are 15 fraction bits, so dividing by 32768 (2^15) gives a value in [0,1).
            ' &H6000 gives 0.75, and adding the hidden bit makes 1.75, so 8 * 1.75 = 14.
            Frac = Frac / 32768
            'adding the hidden bit
            Frac += 1

            'this section controls round off errors
            Power = 0
            ' The value is scaled into [1000,10000), rounded with Math.Round, then scaled back by
            ' the same power of ten. For 14: it goes down to 0.14 (Power 2), up to 1400 (Power
            ' -2), rounds to 1400, and returns 14.
            Value = Exp * Frac
            While Value > 1
                Value /= 10
                Power += 1
            End While
            While Value < 1000
                Value *= 10
                Power -= 1
            End While
            Value = Math.Round(Value)
            While Power > 0
                Power -= 1
                Value *= 10
            End While
            While Power < 0
                Power += 1
                Value /= 10
            End While

            ' Sign is applied last so the rounding loops only ever see a positive value.
            Value *= Sign 'adding the sign

            Convert_Array_To_Single = Value 'load value to return value
        End If

    End Function
    ''' <summary>
    ''' Decodes a 4-byte little-endian single-precision float at Location into a Double, using the
    ''' full 23-bit fraction and no rounding. This is the inverse of Convert_Double_To_Array.
    ''' </summary>
    Public Function Convert_Array_To_Double(ByRef Array() As Byte, ByVal Location As Integer) As Double
        Dim Char0 As Byte
        Dim Char1 As Byte
        Dim Char2 As Byte
        Dim Char3 As Byte
        Dim Exp As Double
        Dim Sign As Double
        Dim Frac As Double
        Dim Value As Double

        Char0 = Array(Location + 3)
        Char1 = Array(Location + 2)
        Char2 = Array(Location + 1)
        Char3 = Array(Location + 0)

        ' Only the all-zero pattern is special-cased. Any other exponent field, including 0 and
        ' 255, is decoded with the hidden bit added.
        If Char0 = 0 And Char1 = 0 And Char2 = 0 And Char3 = 0 Then
            Value = 0 'handle overrange
        Else

            'find sign
            If (Char0 And &H80) Then
                Sign = -1
            Else
                Sign = 1
            End If

            'find exponent
            Exp = (Char0 And &H7F) * 2 'masking off the sign bit
            ' This is the same exponent assembly as the 3-byte form. Bytes 00 00 80 3F give Char0
            ' = &H3F and Char1 = &H80, so the exponent is 63*2+1 = 127 and the scale is 2^0.
            If (Char1 And &H80) Then
                Exp += 1
            End If
            Exp = 2 ^ (Exp - 127) 'removing the bias of 127

            'find fractional amount
            Frac = (Char1 And &H7F) * 65536 + Char2 * 256 + Char3 'masking off sign bit
            ' 23 fraction bits are divided by 2^23. With fraction 0 and the hidden bit, the
            ' example above decodes to exactly 1.
            Frac = Frac / 8388608
            'adding the hidden bit
            Frac += 1

            'calculating the value
            Value = Sign * Exp * Frac

        End If

        Convert_Array_To_Double = Value 'load value to return value

    End Function
    ''' <summary>
    ''' Encodes Value as a 3-byte float: sign bit, 8-bit biased exponent and 15 fraction bits. The
    ''' low byte goes at Location, matching what Convert_Array_To_Single reads.
    ''' </summary>
    Public Sub Convert_Single_To_Array(ByRef Array() As Byte, ByVal Value As Single, ByVal Location As Integer)
        Dim Char1 As Byte
        Dim Char2 As Byte
        Dim Char3 As Byte
        Dim Sign_Exp As Byte

        Char1 = 0
        Char2 = 0
        Char3 = 0
        Sign_Exp = 0

        If Value <> 0 Then
            If Value < 0 Then
                Value = -Value
                Sign_Exp = 1
            End If
            ' The value is halved or doubled into [1,2) while the biased exponent moves from 127.
            ' The exponent is held to 0-255. For 14 it is halved three times to 1.75 and the
            ' exponent becomes 130.
            Char3 = 127
            While Value >= 2 And Char3 < 255
                Char3 += 1
                Value /= 2
            End While
            While Value < 1 And Char3 > 0
                Char3 -= 1
                Value *= 2
            End While

            'Remove the hidden bit
            Value -= 1
            ' If the exponent reaches 0 and the value is still below 1, subtracting the hidden bit
            ' goes negative, so the fraction is forced to zero.
            If Value < 0 Then Value = 0

            'Bring the fraction to the range of an integer
            Value *= 128
            ' The top 7 fraction bits go to Char2 and the next 8 to Char1, and lower bits are
            ' truncated. For 0.75 this gives Char2 = 96 (&H60) and Char1 = 0.
            Char2 = Int(Value)
            Value -= Char2
            Value *= 256
            Char1 = Int(Value)
            ' The exponent's low bit becomes bit 7 of Char2 and the other seven bits go into Char3
            ' below the sign bit. 130 is even, so the result is &H41, &H60, &H00, which decodes
            ' back to 14.
            If (Char3 And 1) Then Char2 += 128
            Char3 = Int(Char3 / 2)

            If Sign_Exp = 1 Then
                Char3 += 128
            End If

        End If

        ' A zero Value skips the encoding above and writes three zero bytes, which the decoder
        ' treats as 0.
        Array(Location + 0) = Char1 'stores the value in reverse order
        Array(Location + 1) = Char2 'stores the value in reverse order
        Array(Location + 2) = Char3 'stores the value in reverse order

    End Sub
    ''' <summary>
    ''' Encodes Value as a standard 4-byte little-endian single-precision float, truncating the
    ''' fraction to 23 bits. Char4 is only the sign flag and is never stored.
    ''' </summary>
    Public Sub Convert_Double_To_Array(ByRef Array() As Byte, ByVal Value As Double, ByVal Location As Integer)
        Dim Char0 As Byte
        Dim Char1 As Byte
        Dim Char2 As Byte
        Dim Char3 As Byte
        Dim Char4 As Byte

        Char0 = 0
        Char1 = 0
        Char2 = 0
        Char3 = 0
        Char4 = 0

        ' Zero leaves all four bytes at 0. Otherwise the value is normalised exactly as in
        ' Convert_Single_To_Array.
        If Value <> 0 Then
            If Value < 0 Then
                Value = -Value
                Char4 = 1
            End If
            Char3 = 127
            While Value >= 2 And Char3 < 255
                Char3 += 1
                Value /= 2
            End While
            While Value < 1 And Char3 > 0
                Char3 -= 1
                Value *= 2
            End While

            'Remove the hidden bit
            Value -= 1
            If Value < 0 Then Value = 0

            'Bring the fraction to the range of an integer
            Value *= 128
            ' 7 + 8 + 8 bits fill Char2, Char1 and Char0, giving the full 23-bit fraction.
            Char2 = Int(Value)
            Value -= Char2
            Value *= 256
            Char1 = Int(Value)
            Value -= Char1
            Value *= 256
            Char0 = Int(Value)
            ' For 1.0 the exponent is 127, which is odd, so Char2 becomes &H80 and Char3 becomes
            ' 63 (&H3F). The stored bytes are 00 00 80 3F.
            If (Char3 And 1) Then Char2 += 128
            Char3 = Int(Char3 / 2)

            If Char4 = 1 Then
                Char3 += 128
            End If
        End If

        ' The low byte is written first, which is the order Convert_Array_To_Double expects.
        Array(Location + 0) = Char0 'stores the value in reverse order
        Array(Location + 1) = Char1 'stores the value in reverse order
        Array(Location + 2) = Char2 'stores the value in reverse order
        Array(Location + 3) = Char3 'stores the value in reverse order

    End Sub

End Module
