' Loads one alarm's settings from the working device memory image held on Form1 into the alarm
' controls of Form1. Each alarm occupies a 38-byte record chosen by index. Bytes 29 and 30 of the
' record are bit-flag bytes, and byte 0 is a source code. Bytes 1 to 28 hold seven 4-byte numbers
' read through Convert_Array_To_Double, and bytes 31 to 37 hold a message. Every value goes into
' the same Alm_1 controls whatever the index, so the caller picks the shown alarm by the index it
' passes.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ListView
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports _028406_01_R03_04.Form1
Partial Module Functions

#Region "CONSTANTES"

    Friend Const DIGCF_DEVICEINTERFACE As Int32 = &H10

#End Region

#Region "FUNÇÕES"

#Region "FUNÇÕES - TRANSFERENCIAS"

#Region "FUNÇÕES - TRANSFERENCIAS - IMAGEM DE MEMÓRIA (COM O FORMULÁRIO DO APICATIVO"

#Region "FUNÇÕES - TRANSFERENCIAS - IMAGEM DE MEMÓRIA (COM O FORMULÁRIO DO APICATIVO) - LEITURA"

#Region "FUNÇÕES - TRANSFERENCIAS - IMAGEM DE MEMÓRIA (COM O FORMULÁRIO DO APICATIVO) - LEITURA - RELES"

#Region "FUNÇÕES - TRANSFERENCIAS - IMAGEM DE MEMÓRIA (COM O FORMULÁRIO DO APICATIVO) - LEITURA - RELES - ALARMES"

    ''' <summary>
    ''' The image must hold at least (AlarmIndex + 1) * 38 bytes. For example, AlarmIndex 2 gives
    ''' offset 76, so the flags are at 105 and 106 and the message is at 107 to 113.
    ''' </summary>
    Public Sub TransferDevMemImgWorkingToFormAlarm(ByVal AlarmIndex As Integer)
        Dim iOffset As Short

        ' iOffset is a Short, so an index above 862 makes the product exceed the Short range.
        iOffset = AlarmIndex * 38

        ' Bit 0 of byte 29 enables the alarm. When it is clear, the source code in byte 0 is
        ' ignored and Disabled is selected.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H1) = &H1 Then
            ' Codes 0 to 10 and 255 each select one source button. Any other code falls back to
            ' the same button as code 0.
            Select Case Form1.DevMemImgWorkingAlarm(iOffset + 0)
                Case Is = 0
                    Form1.RB_Alm_1_S_F.Checked = True
                Case Is = 1
                    Form1.RB_Alm_1_S_VLL.Checked = True
                Case Is = 2
                    Form1.RB_Alm_1_S_VLN.Checked = True
                Case Is = 3
                    Form1.RB_Alm_1_S_A.Checked = True
                Case Is = 4
                    Form1.RB_Alm_1_S_W.Checked = True
                Case Is = 5
                    Form1.RB_Alm_1_S_VA.Checked = True
                Case Is = 6
                    Form1.RB_Alm_1_S_VAR.Checked = True
                Case Is = 7
                    Form1.RB_Alm_1_S_PF.Checked = True
                Case Is = 8
                    Form1.RB_Alm_1_S_VTHD.Checked = True
                Case Is = 9
                    Form1.RB_Alm_1_S_ATHD.Checked = True
                Case Is = 10
                    Form1.RB_Alm_1_S_ML.Checked = True
                Case Is = 255
                    Form1.RB_Alm_1_S_WE.Checked = True
                Case Else
                    Form1.RB_Alm_1_S_F.Checked = True
            End Select
        Else
            Form1.RB_Alm_1_S_Disabled.Checked = True
        End If

        ' Bits 4 and 3 of byte 29 form the trigger condition. Both set selects Outside, bit 4
        ' alone selects Between, bit 3 alone selects Below, and neither selects Above. For
        ' example, a flag byte of &H19 gives Outside.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H10) = &H10 Then
            If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H8) = &H8 Then
                Form1.RB_Alm_1_T_C_Outside.Checked = True
            Else
                Form1.RB_Alm_1_T_C_Between.Checked = True
            End If
        Else
            If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H8) = &H8 Then
                Form1.RB_Alm_1_T_C_Below.Checked = True
            Else
                Form1.RB_Alm_1_T_C_Above.Checked = True
            End If
        End If

        If (Form1.DevMemImgWorkingAlarm(iOffset + 30) And &H8) = &H8 Then
            Form1.RB_Alm_1_T_SumPhase.Checked = True
        Else
            Form1.RB_Alm_1_T_AnyPhase.Checked = True
        End If

        If (Form1.DevMemImgWorkingAlarm(iOffset + 30) And &H4) = &H4 Then
            Form1.CB_Alm_1_T_Advanced.Checked = True
        Else
            Form1.CB_Alm_1_T_Advanced.Checked = False
        End If

        ' The numbers at offsets 1 and 5 are shown as text without range checks.
        Form1.TB_Alm_1_T_V_H_Above.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 1))
        Form1.TB_Alm_1_T_V_H_Below.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 5))

        ' The value at offset 9 is scaled by ten to trackbar units and clamped to Minimum and
        ' Maximum, because assigning an out-of-range Value to a TrackBar throws. For example, 12.5
        ' becomes 125.
        If (Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 9)) * 10) > Form1.Track_Alm_1_T_V_H_Value.Maximum Then
            Form1.Track_Alm_1_T_V_H_Value.Value = Form1.Track_Alm_1_T_V_H_Value.Maximum
        ElseIf (Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 9)) * 10) < Form1.Track_Alm_1_T_V_H_Value.Minimum Then
            Form1.Track_Alm_1_T_V_H_Value.Value = Form1.Track_Alm_1_T_V_H_Value.Minimum
        Else
            Form1.Track_Alm_1_T_V_H_Value.Value = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, iOffset + 9) * 10
        End If

        ' The label divides the trackbar value back by ten, so it shows the clamped value rather
        ' than the stored one. A value of 125 displays as "12.5%".
        Form1.Lab_Alm_1_T_V_H_Value.Text = Format(Form1.Track_Alm_1_T_V_H_Value.Value / 10, "") & "%"

        ' The four numbers at offsets 13, 17, 21 and 25 fill the advanced threshold boxes in that
        ' order.
        Form1.TB_Alm_1_T_V_D_TopUpper.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 13))
        Form1.TB_Alm_1_T_V_D_TopLower.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 17))
        Form1.TB_Alm_1_T_V_D_BottomUpper.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 21))
        Form1.TB_Alm_1_T_V_D_BottomLower.Text = Convert_Array_To_Double(Form1.DevMemImgWorkingAlarm, (iOffset + 25))

        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H80) = &H80 Then
            Form1.CB_Alm_1_A_LED_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_LED_Enab.Checked = False
        End If

        ' Bit 0 of byte 30 chooses flashing over a steady LED.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 30) And &H1) = &H1 Then
            Form1.RB_Alm_1_A_LED_Flash.Checked = True
        Else
            Form1.RB_Alm_1_A_LED_Steady.Checked = True
        End If

        ' Bits 1 and 2 of byte 29 form a colour code: 0 is off, 2 is red, 4 is green and 6 is
        ' white.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H6) = 0 Then
            Form1.RB_Alm_1_A_LED_Off.Checked = True
        ElseIf (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H6) = 2 Then
            Form1.RB_Alm_1_A_LED_Red.Checked = True
        ElseIf (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H6) = 4 Then
            Form1.RB_Alm_1_A_LED_Green.Checked = True
        Else
            Form1.RB_Alm_1_A_LED_White.Checked = True
        End If

        ' Outputs 1 and 2 come from bits 5 and 6 of byte 29, while output 3 comes from bit 4 of
        ' byte 30.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H20) = &H20 Then
            Form1.CB_Alm_1_A_OP_1_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_1_Enab.Checked = False
        End If

        If (Form1.DevMemImgWorkingAlarm(iOffset + 29) And &H40) = &H40 Then
            Form1.CB_Alm_1_A_OP_2_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_2_Enab.Checked = False
        End If

        If (Form1.DevMemImgWorkingAlarm(iOffset + 30) And &H10) = &H10 Then
            Form1.CB_Alm_1_A_OP_3_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_OP_3_Enab.Checked = False
        End If

        ' Bit 1 of byte 30 enables the message.
        If (Form1.DevMemImgWorkingAlarm(iOffset + 30) And &H2) = &H2 Then
            Form1.CB_Alm_1_A_Mess_Enab.Checked = True
        Else
            Form1.CB_Alm_1_A_Mess_Enab.Checked = False
        End If

        ' Each of the seven bytes becomes one character through Chr, so the label always gets
        ' seven characters, including any padding bytes stored in the record.
        Form1.Lab_Alm_1_A_Mess_Text.Text = Chr(Form1.DevMemImgWorkingAlarm(iOffset + 31)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 32)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 33)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 34)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 35)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 36)) _
                                          & Chr(Form1.DevMemImgWorkingAlarm(iOffset + 37))

    End Sub

#End Region

#End Region

#End Region

#End Region

#End Region

#End Region

End Module
