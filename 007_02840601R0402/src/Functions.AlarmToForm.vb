' Copies one alarm's settings from the working device memory image into the form's alarm-editing
' controls. Each alarm has a 38-byte record that starts at byte 83. Record byte 0 picks the
' measured quantity, and bytes 29 and 30 hold bit flags that drive check boxes and radio buttons.
' Convert_Array_To_Double decodes the values that start at record offsets 1 to 25, and bytes 31 to
' 37 hold the message characters. Two more per-alarm bytes are read from separate tables at 482
' and 492, indexed directly by AlarmIndex, and the same controls are overwritten for whichever
' index is passed.
Imports System
Imports Microsoft.Win32.SafeHandles


Partial Module Functions

    Public Sub TransferDevMemImgWorkingToFormAlarm(ByVal AlarmIndex As Integer)
        ' Short is wide enough here: for index 9 the offset is 9*38+83 = 425, and that record ends
        ' at byte 462. For index 2 the record starts at 159, so its flag bytes are 188 and 189.
        Dim AlarmOffset As Short
        'AlarmOffset points to the offset of the first byte for the selected alarm
        AlarmOffset = AlarmIndex * 38 + 83
        ' Bit 0 of flag byte 29 is the alarm's enable bit.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And 1) = &H1 Then
            Form1.CB_Alm_1_E_Enabled.Checked = True
        Else
            Form1.CB_Alm_1_E_Enabled.Checked = False
        End If
        ' Code &HFF has its own button, and any code not listed falls back to the same button as
        ' code 0.
        Select Case Form1.DevMemImgWorkingAlarm(AlarmOffset)
            Case 0
                Form1.RB_Alm_1_S_F.Checked = True
            Case 1
                Form1.RB_Alm_1_S_VLL.Checked = True
            Case 2
                Form1.RB_Alm_1_S_VLN.Checked = True
            Case 3
                Form1.RB_Alm_1_S_A.Checked = True
            Case 4
                Form1.RB_Alm_1_S_W.Checked = True
            Case 5
                Form1.RB_Alm_1_S_VA.Checked = True
            Case 6
                Form1.RB_Alm_1_S_VAR.Checked = True
            Case 7
                Form1.RB_Alm_1_S_PF.Checked = True
            Case 8
                Form1.RB_Alm_1_S_VTHD.Checked = True
            Case 9
                Form1.RB_Alm_1_S_ATHD.Checked = True
            Case 10
                Form1.RB_Alm_1_S_ML.Checked = True
            Case 11
                Form1.RB_Alm_1_S_HP.Checked = True
            Case &HFF
                Form1.RB_Alm_1_S_WE.Checked = True
            Case Else
                Form1.RB_Alm_1_S_F.Checked = True
        End Select
        ' Bits 4 and 3 of byte 29 together pick one of four comparison modes: both set gives
        ' Outside, bit 4 alone gives Between, bit 3 alone gives Below, and neither gives Above.
        ' For example, a byte of &H18 selects Outside.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H10) = &H10 Then
            If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H8) = &H8 Then
                Form1.RB_Alm_1_T_C_Outside.Checked = True
            Else
                Form1.RB_Alm_1_T_C_Between.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H8) = &H8 Then
                Form1.RB_Alm_1_T_C_Below.Checked = True
            Else
                Form1.RB_Alm_1_T_C_Above.Checked = True
            End If
        End If
        ' Bit 3 of flag byte 30 selects summed phases; when it is clear, any single phase is used.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H8) = &H8 Then
            Form1.RB_Alm_1_T_SumPhase.Checked = True
        Else
            Form1.RB_Alm_1_T_AnyPhase.Checked = True
        End If

        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H4) = &H4 Then
            Form1.CB_Alm_1_T_Advanced.Checked = True
        Else
            Form1.CB_Alm_1_T_Advanced.Checked = False
        End If

        ' The decoded fields start four bytes apart at record offsets 1, 5, 9 and so on up to 25.
        ' Each Double is put into Text by VB's implicit conversion to a string.
        Form1.TB_Alm_1_T_V_H_Above.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 1)
        Form1.TB_Alm_1_T_V_H_Below.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 5)

        ' The stored percentage is scaled by 10 into track bar ticks and clamped to the bar's
        ' range, because setting a TrackBar Value outside Minimum..Maximum throws. For example, a
        ' stored 12.5 becomes 125 ticks.
        If Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 9) * 10 > Form1.Track_Alm_1_T_V_H_Value.Maximum Then
            Form1.Track_Alm_1_T_V_H_Value.Value = Form1.Track_Alm_1_T_V_H_Value.Maximum
        ElseIf Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 9) * 10 < Form1.Track_Alm_1_T_V_H_Value.Minimum Then
            Form1.Track_Alm_1_T_V_H_Value.Value = Form1.Track_Alm_1_T_V_H_Value.Minimum
        Else
            Form1.Track_Alm_1_T_V_H_Value.Value = CInt(Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 9) * 10)
        End If
        ' The label is built from the clamped tick value, so it shows the clamped percentage
        ' rather than the raw stored one (125 ticks shows 12.5%).
        Form1.Lab_Alm_1_T_V_H_Value.Text = Format(Form1.Track_Alm_1_T_V_H_Value.Value / 10, "") + "%"

        Form1.TB_Alm_1_T_V_D_TopUpper.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 13)
        Form1.TB_Alm_1_T_V_D_TopLower.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 17)
        Form1.TB_Alm_1_T_V_D_BottomUpper.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 21)
        Form1.TB_Alm_1_T_V_D_BottomLower.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, AlarmOffset + 25)

        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H80) = &H80 Then
            Form1.CB_Alm_1_A_LED_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_LED_Enab.Checked = False
        End If
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H1) = &H1 Then
            Form1.RB_Alm_1_A_LED_Flash.Checked = True
        Else
            Form1.RB_Alm_1_A_LED_Steady.Checked = True
        End If
        ' Bits 1 and 2 of byte 29 form a two-bit colour code: &H0 is Off, &H2 is Red, &H4 is Green
        ' and &H6 is White.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H6) = &H0 Then
            Form1.RB_Alm_1_A_LED_Off.Checked = True
        ElseIf (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H6) = &H2 Then
            Form1.RB_Alm_1_A_LED_Red.Checked = True
        ElseIf (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H6) = &H4 Then
            Form1.RB_Alm_1_A_LED_Green.Checked = True
        Else
            Form1.RB_Alm_1_A_LED_White.Checked = True
        End If

        ' Outputs 1 and 2 use bits 5 and 6 of byte 29, while output 3 uses bit 4 of byte 30.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H20) = &H20 Then
            Form1.CB_Alm_1_A_OP_1_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_1_Enab.Checked = False
        End If
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 29) And &H40) = &H40 Then
            Form1.CB_Alm_1_A_OP_2_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_2_Enab.Checked = False
        End If
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H10) = &H10 Then
            Form1.CB_Alm_1_A_OP_3_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_3_Enab.Checked = False
        End If

        ' Bit 1 of byte 30 enables the message.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H2) = &H2 Then
            Form1.CB_Alm_1_A_Mess_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_Mess_Enab.Checked = False
        End If

        ' Each of the seven message bytes becomes one character through Chr. Nothing stops at a
        ' terminator, so the label always gets exactly seven characters.
        Form1.Lab_Alm_1_A_Mess_Text.Text = Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 31)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 32)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 33)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 34)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 35)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 36)) + Chr(Form1.DevMemImgWorkingAlarm(AlarmOffset + 37))

        ' The activation value comes from a table indexed by alarm number, not from the 38-byte
        ' record; for index 2 it is byte 484.
        Form1.TB_Alm_1_D_Activate.Text = Form1.DevMemImgWorkingAlarm(AlarmIndex + 482)

        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H20) = &H20 Then
            Form1.CB_Alm_1_D_Latch.Checked = True
        Else
            Form1.CB_Alm_1_D_Latch.Checked = False
        End If
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H40) = &H40 Then
            Form1.CB_Alm_1_D_Enable.Checked = True
        Else
            Form1.CB_Alm_1_D_Enable.Checked = False
        End If
        ' Bit 7 of byte 30 sets the units to minutes when set and to seconds when clear.
        If (Form1.DevMemImgWorkingAlarm(AlarmOffset + 30) And &H80) = &H80 Then
            Form1.RB_Alm_1_D_Al_Min.Checked = True
        Else
            Form1.RB_Alm_1_D_Al_Sec.Checked = True
        End If

        ' This is a second per-alarm table at 492 + AlarmIndex. A value from 1 to 9 selects button
        ' n+1, and 0 or any other value selects the first button.
        Select Case Form1.DevMemImgWorkingAlarm(AlarmIndex + 492)
            Case 1
                Form1.RB_Alm_1_D_Al_2.Checked = True
            Case 2
                Form1.RB_Alm_1_D_Al_3.Checked = True
            Case 3
                Form1.RB_Alm_1_D_Al_4.Checked = True
            Case 4
                Form1.RB_Alm_1_D_Al_5.Checked = True
            Case 5
                Form1.RB_Alm_1_D_Al_6.Checked = True
            Case 6
                Form1.RB_Alm_1_D_Al_7.Checked = True
            Case 7
                Form1.RB_Alm_1_D_Al_8.Checked = True
            Case 8
                Form1.RB_Alm_1_D_Al_9.Checked = True
            Case 9
                Form1.RB_Alm_1_D_Al_10.Checked = True
            Case Else
                Form1.RB_Alm_1_D_Al_1.Checked = True
        End Select
        ' All ten buttons are re-enabled first so that a button disabled on an earlier call for
        ' another alarm does not stay disabled.
        Form1.RB_Alm_1_D_Al_1.Enabled = True
        Form1.RB_Alm_1_D_Al_2.Enabled = True
        Form1.RB_Alm_1_D_Al_3.Enabled = True
        Form1.RB_Alm_1_D_Al_4.Enabled = True
        Form1.RB_Alm_1_D_Al_5.Enabled = True
        Form1.RB_Alm_1_D_Al_6.Enabled = True
        Form1.RB_Alm_1_D_Al_7.Enabled = True
        Form1.RB_Alm_1_D_Al_8.Enabled = True
        Form1.RB_Alm_1_D_Al_9.Enabled = True
        Form1.RB_Alm_1_D_Al_10.Enabled = True

        ' Only the button numbered AlarmIndex+1 is then disabled. An index outside 0 to 9 leaves
        ' all ten enabled.
        Select Case AlarmIndex
            Case 0
                Form1.RB_Alm_1_D_Al_1.Enabled = False
            Case 1
                Form1.RB_Alm_1_D_Al_2.Enabled = False
            Case 2
                Form1.RB_Alm_1_D_Al_3.Enabled = False
            Case 3
                Form1.RB_Alm_1_D_Al_4.Enabled = False
            Case 4
                Form1.RB_Alm_1_D_Al_5.Enabled = False
            Case 5
                Form1.RB_Alm_1_D_Al_6.Enabled = False
            Case 6
                Form1.RB_Alm_1_D_Al_7.Enabled = False
            Case 7
                Form1.RB_Alm_1_D_Al_8.Enabled = False
            Case 8
                Form1.RB_Alm_1_D_Al_9.Enabled = False
            Case 9
                Form1.RB_Alm_1_D_Al_10.Enabled = False
        End Select

    End Sub

End Module
