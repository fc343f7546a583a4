' Event handlers for the APM configuration tabs. They keep the form's controls consistent with the
' user's choices. The linearisation graph is drawn from the scale point text boxes, and group
' boxes are enabled or shown to follow the output type, alarm enable, measuring mode, external
' CT/PT, threshold and time base options. Response-time labels are rebuilt whenever a trackbar or
' the UT/ET timing boxes change. The measuring mode is kept as code 0 (VM), 1 (AM) or 2 (FM) in
' DevMemImgWorking(592). The quick-setup buttons set Tag "True" on a mode radio button before
' checking it, so the mode handler loads that mode's defaults without asking, and they then write
' their own scaling presets.
Imports System.IO.Ports
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "APM Panel5"
    ''' <summary>
    ''' Runs only while Label74 is hidden. The first pass finds the extremes of the input and output
    ''' columns over the first Track_Scale_NoDataPnts points. The second pass maps each consecutive
    ''' pair of points onto the panel and joins them, so the polyline always fills the panel
    ''' whatever the units.
    ''' </summary>
    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel_Scale_Lin_Graph.Paint
        Dim x As Short 
        Dim dp0 As Short 
        Dim InMax As Double 
        Dim InMin As Double 
        Dim OutMax As Double 
        Dim OutMin As Double = Nothing
        ' Each coordinate is (value - min) / (max - min) scaled to the panel size minus one, then
        ' rounded into a Short. For example, inputs 0..10 on a 201-pixel-wide panel put input 5 at
        ' x = 100. Outputs 0..100 on a 101-pixel-high panel put output 25 at Ay = 25, which is
        ' drawn at y = 101 - 2 - 25 = 74, because screen Y grows downward.
        Dim Ax1 As Short  ' current point X1
        Dim Ay1 As Short  ' current point Y1
        Dim Ax2 As Short  ' current point X2
        Dim Ay2 As Short  ' current point Y2

        'Function to update the graph of the Analogue Scaling
        'See the Scale_Graph_Points Function for initailisation of y axis
        If Not Label74.Visible Then
            ' find max and min input values
            InMax = CDbl_Chk(FormActions.Get_Lin_In_Ref(0).text)
            ' Point 0 seeds both extremes, so any number of points compares correctly without a
            ' sentinel value.
            InMin = InMax
            ' find max and min output values
            OutMax = CDbl_Chk(FormActions.Get_Lin_Out_Ref(0).Text)
            OutMin = OutMax
            dp0 = Track_Scale_NoDataPnts.Value
            ' Scanning starts at 1 because index 0 already seeded the extremes. With a single data
            ' point the loop is empty, both ranges stay at zero width, and the flat-line branch
            ' below is taken.
            For x = 1 To dp0 - 1
                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) > InMax Then
                    InMax = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) < InMin Then
                    InMin = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).Text) > OutMax Then
                    OutMax = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).Text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).Text) < OutMin Then
                    OutMin = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).Text)
                End If
            Next x

            'To prevent divide by zero error
            If OutMax = OutMin Or InMax = InMin Then
                ' A flat output or input range would divide by zero, so a single line is drawn at
                ' mid height instead.
                e.Graphics.DrawLine(Pens.Black, 0, Panel_Scale_Lin_Graph.Height \ 2, Panel_Scale_Lin_Graph.Width, Panel_Scale_Lin_Graph.Height \ 2)
                Exit Sub
            End If

            ' find relative values for output
            For x = 0 To dp0 - 2
                ' point Ax1 (2 towards the middle)
                'The following is the calculation of the point on the y axis 
                'the reason for the offset of 2 is because if you offset to 1 then 
                'some of the point are cut off if you offset by say 5 then all points 
                'are corrected but the is an addition space built in which is not accurate

                'otherwise scale graph not accurate.

                Ax1 = (CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) - InMin) / (InMax - InMin) * (Panel_Scale_Lin_Graph.Width - 1)

                ' point Ay1 (2 towards the middle)

                Ay1 = (CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).Text) - OutMin) _
                    / (OutMax - OutMin) * (Panel_Scale_Lin_Graph.Height - 1)


                ' point Ax2
                Ax2 = (CDbl_Chk(FormActions.Get_Lin_In_Ref(x + 1).text) - InMin) / (InMax - InMin) * (Panel_Scale_Lin_Graph.Width - 1)

                ' point Ay2
                Ay2 = (CDbl_Chk(FormActions.Get_Lin_Out_Ref(x + 1).Text) - OutMin) _
                    / _
                    (OutMax - OutMin) * (Panel_Scale_Lin_Graph.Height - 1)

                ' draw line from Ax1,Ay1 to Ax2,Ay2
                e.Graphics.DrawLine(Pens.Black, Ax1 - 1, Panel_Scale_Lin_Graph.Height - 2 - Ay1, Ax2 - 1, Panel_Scale_Lin_Graph.Height - 2 - Ay2)

            Next x

        End If
    End Sub

#End Region

#Region "APM Outputs"

    ''' <summary>
    ''' Handles both radio buttons, so it runs once for the button being cleared and once for the
    ''' one being set. Each run reads the final Ana state, so the result is the same whichever event
    ''' comes last.
    ''' </summary>
    Private Sub RB_Outputs_Type_1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Outputs_Type_1_Dig.CheckedChanged, RB_Outputs_Type_1_Ana.CheckedChanged
        'Analogue output
        If RB_Outputs_Type_1_Ana.Checked Then
            LB_Outputs_Range_1.Enabled = True
            GB_Outputs_Range_1.Enabled = True
            LB_Outputs_Digital_1.Enabled = False
            GB_Outputs_Digital_1.Enabled = False
            ' An analogue OP1 cannot be used as an alarm switch output, so its assignment checkbox
            ' is greyed out and its caption says why.
            CB_Alm_A_OP_1_Enab.Enabled = False
            CB_Alm_A_OP_1_Enab.Text = "OP1 unavailable, set as analogue"
        Else
            LB_Outputs_Range_1.Enabled = False
            GB_Outputs_Range_1.Enabled = False
            LB_Outputs_Digital_1.Enabled = True
            GB_Outputs_Digital_1.Enabled = True
            CB_Alm_A_OP_1_Enab.Enabled = True
            CB_Alm_A_OP_1_Enab.Text = "Switch output OP1"
        End If
    End Sub

    ''' <summary>
    ''' Same rules as output 1, applied to OP2 and its alarm assignment checkbox.
    ''' </summary>
    Private Sub RB_Outputs_Type_2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Outputs_Type_2_Dig.CheckedChanged, RB_Outputs_Type_2_Ana.CheckedChanged
        If RB_Outputs_Type_2_Ana.Checked Then
            LB_Outputs_Range_2.Enabled = True
            GB_Outputs_Range_2.Enabled = True
            LB_Outputs_Digital_2.Enabled = False
            GB_Outputs_Digital_2.Enabled = False
            CB_Alm_A_OP_2_Enab.Enabled = False
            CB_Alm_A_OP_2_Enab.Text = "OP2 unavailable, set as analogue"
        Else
            LB_Outputs_Range_2.Enabled = False
            GB_Outputs_Range_2.Enabled = False
            LB_Outputs_Digital_2.Enabled = True
            GB_Outputs_Digital_2.Enabled = True
            CB_Alm_A_OP_2_Enab.Enabled = True
            CB_Alm_A_OP_2_Enab.Text = "Switch output OP2"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Enabling the alarm opens its time and assignment groups. It also shows the status picture of
    ''' the alarm currently selected by AlarmNumber (0 shows picture 1, up to 9 shows picture 10).
    ''' Any other AlarmNumber leaves every picture unchanged.
    ''' </summary>
    Private Sub RB_Alm_1_S_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Alm_S_Enable.CheckedChanged, RB_Alm_S_Disable.CheckedChanged
        If RB_Alm_S_Enable.Checked Then
            LB_Alm_T.Enabled = True
            GB_Alm_T.Enabled = True 'Time 
            LB_Alm_A.Enabled = True 'Assignment
            GB_Alm_A.Enabled = True
            Select Case (AlarmNumber)
                Case 0
                    PicB_Alm_1_Stat.Visible = True
                Case 1
                    PicB_Alm_2_Stat.Visible = True
                Case 2
                    PicB_Alm_3_Stat.Visible = True
                Case 3
                    PicB_Alm_4_Stat.Visible = True
                Case 4
                    PicB_Alm_5_Stat.Visible = True
                Case 5
                    PicB_Alm_6_Stat.Visible = True
                Case 6
                    PicB_Alm_7_Stat.Visible = True
                Case 7
                    PicB_Alm_8_Stat.Visible = True
                Case 8
                    PicB_Alm_9_Stat.Visible = True
                Case 9
                    PicB_Alm_10_Stat.Visible = True
            End Select
        Else
            LB_Alm_T.Enabled = False
            GB_Alm_T.Enabled = False
            LB_Alm_A.Enabled = False
            GB_Alm_A.Enabled = False
            Select Case (AlarmNumber)
                Case 0
                    PicB_Alm_1_Stat.Visible = False
                Case 1
                    PicB_Alm_2_Stat.Visible = False
                Case 2
                    PicB_Alm_3_Stat.Visible = False
                Case 3
                    PicB_Alm_4_Stat.Visible = False
                Case 4
                    PicB_Alm_5_Stat.Visible = False
                Case 5
                    PicB_Alm_6_Stat.Visible = False
                Case 6
                    PicB_Alm_7_Stat.Visible = False
                Case 7
                    PicB_Alm_8_Stat.Visible = False
                Case 8
                    PicB_Alm_9_Stat.Visible = False
                Case 9
                    PicB_Alm_10_Stat.Visible = False
            End Select
        End If
    End Sub

    Private Sub TabPageModbusReg_Enter(sender As Object, e As EventArgs)
        ' TimerMode is set to 0 before the timer starts, so the first tick already sees the mode
        ' for this tab.
        TimerMode = 0
        Timer_BarGraph.Enabled = True
    End Sub

    Private Sub TabPageModbusReg_Leave(sender As Object, e As EventArgs)
        Timer_BarGraph.Enabled = False
    End Sub

    ''' <summary>
    ''' Check_Units also rewrites this text, so a unit change from a radio button reaches
    ''' UpdateWorkingUnits through this handler.
    ''' </summary>
    Private Sub TB_Disp_Message_TextChanged(sender As Object, e As EventArgs) Handles TB_Disp_Message.TextChanged
        UpdateWorkingUnits()
    End Sub

    Private Sub Track_Resp_ValueChanged(sender As Object, e As EventArgs) Handles Track_Resp_Peak.Scroll, Track_Resp_Alarm.Scroll, Track_Resp_Bar.Scroll, Track_Resp_Digit.Scroll
        UpdateScrollBarValues()
    End Sub

    ''' <summary>
    ''' Rebuilds every response-time and intensity label from its trackbar. It is called from the
    ''' trackbar scroll handler and whenever TB_M_UT or TB_M_ET change.
    ''' </summary>
    Public Sub UpdateScrollBarValues()
        Dim x As String
        ' Padding with nine spaces makes Mid always return nine characters, so a short or empty
        ' firmware string simply fails the comparison.
        x = Mid(ApmDeviceProductFirmware & "         ", 1, 9)      ' first nine char
        'Response Time Window
        If x = "022173-09" Then
            ' For this firmware each step is one UT period, and the label shows a span from
            ' (n+1)*UT to (n+1)*(UT+ET). For example, trackbar 3 with UT 0.1 and ET 0.2 gives 0.4
            ' and 1.2, shown as "0.40 Sec to 1.2 Sec".
            LB_Resp_Alarm_Value.Text = FormatTime((Track_Resp_Alarm.Value + 1) * CDbl_Chk(TB_M_UT.Text)) & " to " & _
                                FormatTime((Track_Resp_Alarm.Value + 1) * (CDbl_Chk(TB_M_ET.Text) + CDbl_Chk(TB_M_UT.Text)))
            LB_Resp_Bar_Value.Text = FormatTime((Track_Resp_Bar.Value + 1) * CDbl_Chk(TB_M_UT.Text)) & " to " & _
                                FormatTime((Track_Resp_Bar.Value + 1) * (CDbl_Chk(TB_M_ET.Text) + CDbl_Chk(TB_M_UT.Text)))
            LB_Resp_Digit_Value.Text = FormatTime((Track_Resp_Digit.Value + 1) * CDbl_Chk(TB_M_UT.Text)) & " to " & _
                                FormatTime((Track_Resp_Digit.Value + 1) * (CDbl_Chk(TB_M_ET.Text) + CDbl_Chk(TB_M_UT.Text)))
        Else
            ' Other firmware uses a fixed 0.086 s per step. Trackbar 0 gives 0.086, which
            ' FormatTime truncates to "0.08 Sec".
            LB_Resp_Alarm_Value.Text = FormatTime((Track_Resp_Alarm.Value + 1) * 0.086)
            LB_Resp_Bar_Value.Text = FormatTime((Track_Resp_Bar.Value + 1) * 0.086)
            LB_Resp_Digit_Value.Text = FormatTime((Track_Resp_Digit.Value + 1) * 0.086)
        End If


        ' Peak hold time doubles per step: (2^n - 1) * 2 seconds. For example, n = 3 gives 14,
        ' shown as "14 Sec", and n = 5 gives 62, shown as "1.0 Min".
        Dim Tme As Double = (2 ^ Track_Resp_Peak.Value) - 1
        Tme = (Tme * 2)
        LB_Resp_Peak_Value.Text = FormatTime(Tme)
        LB_Gen_Intensity.Text = Format(Track_Gen_Intensity.Value, "##0") & "%"
        LB_Gen_Alarm_Intensity.Text = Format(Track_Gen_Alarm_Intensity.Value, "##0") & "%"
    End Sub

    ''' <summary>
    ''' Truncates rather than rounds, with precision that shrinks as the value grows: two decimals
    ''' below 1 s, one decimal below 10 s, whole seconds below 60 s. At 60 s and above it shows
    ''' tenths of a minute via Int(Tm / 6) / 10, so 90 s becomes 1.5 and 62 s becomes 1.0.
    ''' </summary>
    Private Function FormatTime(ByVal Tm As Double) As String
        Dim Tmf As String
        If Tm < 1 Then
            Tmf = Format(Int(Tm * 100) / 100, "0.00") & " Sec"
        ElseIf Tm < 10 Then
            Tmf = Format(Int(Tm * 10) / 10, "#0.0") & " Sec"
        ElseIf Tm < 60 Then
            Tmf = Format(Int(Tm), "#0") & " Sec"
        Else
            Tmf = Format(Int(Tm / 6) / 10, "#0.0") & " Min"
        End If
        Return Tmf
    End Function

    ' Mode Select
    Private Sub APM_M2_RB_Mode_CheckedChanged(sender As Object, e As EventArgs) Handles APM_M2_RB_Mode_FM.CheckedChanged, APM_M2_RB_Mode_VM.CheckedChanged, APM_M2_RB_Mode_AM.CheckedChanged
        ' AM enables only the external CT group, VM only the external PT group, and anything else
        ' (FM) only the threshold group. This part runs on every CheckedChanged, before the stored
        ' mode is compared.
        If APM_M2_RB_Mode_AM.Checked Then
            APM_M2_GB_ExtCT.Enabled = True
            APM_M2_LB_ExtCT.Enabled = True
            APM_M2_GB_ExtPT.Enabled = False
            APM_M2_LB_ExtPT.Enabled = False
            APM_M2_GB_Threshold.Enabled = False
            APM_M2_LB_Threshold.Enabled = False
        ElseIf APM_M2_RB_Mode_VM.Checked Then
            APM_M2_GB_ExtCT.Enabled = False
            APM_M2_LB_ExtCT.Enabled = False
            APM_M2_GB_ExtPT.Enabled = True
            APM_M2_LB_ExtPT.Enabled = True
            APM_M2_GB_Threshold.Enabled = False
            APM_M2_LB_Threshold.Enabled = False
        Else
            APM_M2_GB_ExtCT.Enabled = False
            APM_M2_LB_ExtCT.Enabled = False
            APM_M2_GB_ExtPT.Enabled = False
            APM_M2_LB_ExtPT.Enabled = False
            APM_M2_GB_Threshold.Enabled = True
            APM_M2_LB_Threshold.Enabled = True
        End If

        'Reset Mode to working set
        'KEEP THIS SEQUENCE OF IF ELSE IF
        If APM_M2_RB_Mode_VM.Checked And DevMemImgWorking(592) <> 0 Then
            ' The new code is stored before any prompt. A repeated CheckedChanged for the same
            ' mode then finds the codes equal and neither prompts nor reloads.
            DevMemImgWorking(592) = 0
            ' A Tag of "True" means a quick-setup button already chose this mode, so the question
            ' is skipped and defaults load directly.
            If APM_M2_RB_Mode_VM.Tag <> "True" Then
                If MsgBox("Mode has changed" & Chr(10) & "Restore Defaults for this mode", MsgBoxStyle.YesNo, "Restore Mode Defaults") = MsgBoxResult.Yes Then
                    APM_M2_RB_Mode_VM.Tag = "True"
                End If
            End If
            If APM_M2_RB_Mode_VM.Tag = "True" Then
                ' Defaults are loaded into the working image first and then copied to the
                ' controls. Reversing the two calls would show stale values on the form.
                APM_M2.APM_M2_GoLoadVmDefaults()
                TransferDevMemImgWorkingToForm()
            End If
            ' Clearing the Tag makes the next manual mode change ask again.
            APM_M2_RB_Mode_VM.Tag = ""
        ElseIf APM_M2_RB_Mode_AM.Checked And DevMemImgWorking(592) <> 1 Then
            DevMemImgWorking(592) = 1
            If APM_M2_RB_Mode_AM.Tag <> "True" Then
                If MsgBox("Mode has changed" & Chr(10) & "Restore Defaults for this mode", MsgBoxStyle.YesNo, "Restore Mode Defaults") = MsgBoxResult.Yes Then
                    APM_M2_RB_Mode_AM.Tag = "True"
                End If
            End If
            If APM_M2_RB_Mode_AM.Tag = "True" Then
                APM_M2.APM_M2_GoLoadAmDefaults()
                TransferDevMemImgWorkingToForm()
            End If
            APM_M2_RB_Mode_AM.Tag = ""
        ElseIf APM_M2_RB_Mode_FM.Checked And DevMemImgWorking(592) <> 2 Then
            ' FM is stored as code 2. Its defaults load when the Tag is "True" or when the user
            ' answers Yes.
            DevMemImgWorking(592) = 2
            If APM_M2_RB_Mode_FM.Tag = "True" Or MsgBox("Mode has changed" & Chr(10) & "Restore Defaults for this mode", MsgBoxStyle.YesNo, "Restore Mode Defaults") = MsgBoxResult.Yes Then
                APM_M2.APM_M2_GoLoadFmDefaults()
                TransferDevMemImgWorkingToForm()
            End If
        End If
    End Sub

    ' Mode2
    Private Sub APM_M2_RB_ExtCT_CheckedChanged(sender As Object, e As EventArgs) Handles APM_M2_RB_ExtCT_CT.CheckedChanged, APM_M2_RB_ExtCT_None.CheckedChanged
        ' The CT details panel is editable only while an external CT is selected.
        If APM_M2_RB_ExtCT_CT.Checked Then
            APM_M2_Panel_ExtCT.Enabled = True
        Else
            APM_M2_Panel_ExtCT.Enabled = False
        End If
    End Sub

    ' Mode2
    Private Sub APM_M2_RB_ExtPT_CheckedChanged(sender As Object, e As EventArgs) Handles APM_M2_RB_ExtPT_PT.CheckedChanged, APM_M2_RB_ExtPT_None.CheckedChanged
        ' The PT details panel is editable only while an external PT is selected.
        If APM_M2_RB_ExtPT_PT.Checked Then
            APM_M2_Panel_ExtPT.Enabled = True
        Else
            APM_M2_Panel_ExtPT.Enabled = False
        End If
    End Sub

    ' Mode2
    Private Sub APM_M2_RB_Threshold_CheckedChanged(sender As Object, e As EventArgs) Handles APM_M2_RB_Threshold_Offset.CheckedChanged, APM_M2_RB_Threshold_ZeroCross.CheckedChanged
        ' The threshold panel is needed only for an offset threshold, not for zero crossing.
        If APM_M2_RB_Threshold_Offset.Checked Then
            APM_M2_Panel_Threshold.Enabled = True
        Else
            APM_M2_Panel_Threshold.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The order matters. The Tag is set before Checked so the mode handler loads defaults
    ''' silently. The presets and input range are then written after the mode change, so they are
    ''' the last values placed in those controls.
    ''' </summary>
    Private Sub APM_Micro_CtrlB_QS_Uni_V_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Uni_V.Click
        APM_M2_RB_Mode_VM.Tag = "True"
        APM_M2_RB_Mode_VM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "V  %"
        Lin_In_0.Text = "0"
        Lin_In_1.Text = "10"
        ' If the device was already in VM, the mode handler did nothing and left the Tag set.
        ' Clearing it here stops a later manual change from skipping the prompt.
        APM_M2_RB_Mode_VM.Tag = ""
    End Sub

    Private Sub APM_Micro_CtrlB_QS_Bi_V_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Bi_V.Click
        APM_M2_RB_Mode_VM.Tag = "True"
        APM_M2_RB_Mode_VM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "V  %"
        Lin_In_0.Text = "-10"
        Lin_In_1.Text = "10"
        APM_M2_RB_Mode_VM.Tag = ""
    End Sub

    ''' <summary>
    ''' The 4 to 20 input range maps onto the 0 to 100 output set by APM_Micro_CtrlB_QS_Def.
    ''' </summary>
    Private Sub APM_Micro_CtrlB_QS_Uni_mA_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Uni_mA.Click
        APM_M2_RB_Mode_AM.Tag = "True"
        APM_M2_RB_Mode_AM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "I  %"
        Lin_In_0.Text = "4"
        Lin_In_1.Text = "20"
        APM_M2_RB_Mode_AM.Tag = ""
    End Sub

    Private Sub APM_Micro_CtrlB_QS_Bi_mA_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Bi_mA.Click
        APM_M2_RB_Mode_AM.Tag = "True"
        APM_M2_RB_Mode_AM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "I  %"
        Lin_In_0.Text = "10"
        Lin_In_1.Text = "50"
        APM_M2_RB_Mode_AM.Tag = ""
    End Sub

    Private Sub APM_Micro_CtrlB_QS_Uni_uA_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Uni_uA.Click
        APM_M2_RB_Mode_AM.Tag = "True"
        APM_M2_RB_Mode_AM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "I  %"
        Lin_In_0.Text = "0"
        Lin_In_1.Text = "200"
        APM_M2_RB_Mode_AM.Tag = ""
    End Sub

    ''' <summary>
    ''' UT and ET feed the firmware-specific response spans, so editing either box must refresh the
    ''' labels.
    ''' </summary>
    Private Sub TB_M_UT_ET_TextChanged(sender As Object, e As EventArgs) Handles TB_M_UT.TextChanged, TB_M_ET.TextChanged
        UpdateScrollBarValues()
    End Sub

    Private Sub APM_Micro_CtrlB_QS_Bi_uA_Click(sender As Object, e As EventArgs) Handles APM_Proc_CtrlB_QS_Bi_uA.Click
        APM_M2_RB_Mode_AM.Tag = "True"
        APM_M2_RB_Mode_AM.Checked = True
        APM_Micro_CtrlB_QS_Def()
        TB_Disp_Message.Text = "I  %"
        Lin_In_0.Text = "-200"
        Lin_In_1.Text = "200"
        APM_M2_RB_Mode_AM.Tag = ""
    End Sub

    ''' <summary>
    ''' Shared presets for every quick-setup button: a 0 to 100 bar graph with no percent or centre
    ''' option, and a linear scale of exactly two points whose outputs are 0 and 100. Each button
    ''' then supplies only the two input values.
    ''' </summary>
    Private Sub APM_Micro_CtrlB_QS_Def()
        TB_BarGraph_BGS_Disp_Min.Text = "0"
        TB_BarGraph_BGS_Disp_Max.Text = "100"
        CB_BarGraph_BGS_Percent.Checked = False
        CB_BarGraph_BGS_Centre.Checked = False
        RB_Scale_Lin.Checked = True
        ' With two data points, the scale graph and its min/max scan use only the Lin_In_0/1 and
        ' Lin_Out_0/1 pairs.
        Track_Scale_NoDataPnts.Value = 2
        Lin_Out_0.Text = "0"
        Lin_Out_1.Text = "100"
        APM_M2_RB_Mode_AM.Tag = ""
    End Sub

#Region "APM_MicroStrainC"

    ''' <summary>
    ''' Shows either the frequency or the time base group, then calls Check_Units so the display
    ''' unit follows the group now visible.
    ''' </summary>
    Private Sub APM_M2_RB_Mode_RF_RT_CheckedChanged(sender As Object, e As EventArgs) _
    Handles APM_M2_RB_Mode_RT.CheckedChanged, APM_M2_RB_Mode_RF.CheckedChanged
        If APM_M2_RB_Mode_RF.Checked Then
            APM_M2_GB_TB_F.Visible = True
            APM_M2_GB_TB_T.Visible = False
        Else
            APM_M2_GB_TB_F.Visible = False
            APM_M2_GB_TB_T.Visible = True
        End If
        Check_Units()
    End Sub

    Private Sub APM_MS_RB_TB_CheckedChanged(sender As Object, e As EventArgs) Handles APM_MS_RB_TB_PPH.CheckedChanged, APM_MS_RB_TB_RPM.CheckedChanged, APM_MS_RB_TB_Hz.CheckedChanged, APM_MS_RB_TB_KHz.CheckedChanged, APM_MS_RB_TB_uS.CheckedChanged, APM_MS_RB_TB_Min.CheckedChanged, APM_MS_RB_TB_Sec.CheckedChanged, APM_MS_RB_TB_mS.CheckedChanged
        Check_Units()
    End Sub

    ''' <summary>
    ''' The message is rewritten only when its first four characters (space-padded) are one of the
    ''' known unit codes, so other message text is left alone. When it matches, the whole text is
    ''' replaced by the four-character code. For example, "HZ  RATE" with RPM checked becomes "RPM
    ''' ".
    ''' </summary>
    Public Sub Check_Units()
        Dim Unt As String
        'APM_MicroStrainC/M2 is independent of measuring mode so the units at the
        'title bar and the extra cases have been removed
        Try
            Unt = Strings.Left(TB_Disp_Message.Text & "    ", 4)
            'Checks the units used and sets the correct display unit.
            Select Case Unt
                Case "KHZ ", "HZ  ", "RPM ", "PPH ", "uS  ", "mS  ", "SEC ", "MIN "
                    ' Within each group the last option is the fallback: KHZ when PPH, RPM and Hz
                    ' are all unchecked, and uS when Min, Sec and mS are all unchecked.
                    If APM_M2_GB_TB_F.Visible Then     ' Mode =  used by application "Frequency";
                        If APM_MS_RB_TB_PPH.Checked Then
                            TB_Disp_Message.Text = "PPH "
                        ElseIf APM_MS_RB_TB_RPM.Checked Then
                            TB_Disp_Message.Text = "RPM "
                        ElseIf APM_MS_RB_TB_Hz.Checked Then
                            TB_Disp_Message.Text = "HZ  "
                        Else
                            TB_Disp_Message.Text = "KHZ "
                        End If
                    Else         'mode is Time
                        If APM_MS_RB_TB_Min.Checked Then
                            TB_Disp_Message.Text = "MIN "
                        ElseIf APM_MS_RB_TB_Sec.Checked Then
                            TB_Disp_Message.Text = "SEC "
                        ElseIf APM_MS_RB_TB_mS.Checked Then
                            TB_Disp_Message.Text = "mS  "
                        Else
                            TB_Disp_Message.Text = "uS  "
                        End If
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
