<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageGeneral = New System.Windows.Forms.TabPage()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_Energy_KVAH = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Energy_KWH = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Energy_Off = New System.Windows.Forms.RadioButton()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Lab_Gen_Intensity = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Track_Gen_Intensity = New System.Windows.Forms.TrackBar()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Lab_Gen_Alarm_Intensity = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Track_Gen_Alarm_Intensity = New System.Windows.Forms.TrackBar()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GB_Gen_Dig_Output = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_Dout_3_NC = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Dout_3_NO = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_Dout_1_NC = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Dout_1_NO = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_Dout_2_NC = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Dout_2_NO = New System.Windows.Forms.RadioButton()
        Me.LB_Gen_Dig_Output = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_DC_White = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_DC_Off = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_DC_Green = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_DC_Red = New System.Windows.Forms.RadioButton()
        Me.GB_Gen_Network = New System.Windows.Forms.GroupBox()
        Me.GB_Gen_Network_CT = New System.Windows.Forms.GroupBox()
        Me.RB_Gen_Net_3_CT = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Net_1_CT = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Net_3_Phase = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Net_2_Phase = New System.Windows.Forms.RadioButton()
        Me.RB_Gen_Net_1_Phase = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPageParam = New System.Windows.Forms.TabPage()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_AutoScroll = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Def_TP = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_ML = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_W = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_A = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Def_Hz = New System.Windows.Forms.RadioButton()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.CB_Param_EnDisp_VA = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CB_Param_EnDisp_VAR = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_TP = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_PF = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_VTHD = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_ATHD = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_ML = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_W = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_A = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_VLN = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_VLL = New System.Windows.Forms.CheckBox()
        Me.CB_Param_EnDisp_Hz = New System.Windows.Forms.CheckBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.LB_Param_PDC_AutoScroll = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.TB_Param_PDC_Bar_Hz = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_VLL = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_VLN = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_A = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_W = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_VA = New System.Windows.Forms.TextBox()
        Me.LB_Param_PDC_Scale_TP = New System.Windows.Forms.Label()
        Me.TB_Param_PDC_Bar_VAR = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TB_Param_PDC_Bar_TP = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_PF = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_VTHD = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_ATHD = New System.Windows.Forms.TextBox()
        Me.TB_Param_PDC_Bar_ML = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_VLL = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_VLN = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_A = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_W = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_VA = New System.Windows.Forms.Label()
        Me.LB_Param_PDC_Scale_VAR = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_VLL = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_VLN = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_A = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_A = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_A = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_A = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_ML = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_ML = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_ML = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_ML = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_ATHD = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_TP = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_TP = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_TP = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_TP = New System.Windows.Forms.RadioButton()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_VTHD = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_PF = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_VAR = New System.Windows.Forms.RadioButton()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_VA = New System.Windows.Forms.RadioButton()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_W = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_W = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_W = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_W = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_DP_0_Hz = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_3_Hz = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_1_Hz = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_DP_2_Hz = New System.Windows.Forms.RadioButton()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_Hz = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MVLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KVLL = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MVLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KVLN = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_A = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KA = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MVAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KVAR = New System.Windows.Forms.RadioButton()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MVA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KVA = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_TVAr = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_TW = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_TVA = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.RB_Param_PDC_Units_MW = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_W = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_KW = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_PF = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_Vthd = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_Athd = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RB_Param_PDC_Units_Max = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TabPageAin = New System.Windows.Forms.TabPage()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.CB_AI_AS_Dig = New System.Windows.Forms.CheckBox()
        Me.CB_AI_AS_Under = New System.Windows.Forms.CheckBox()
        Me.CB_AI_AS_Over = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.TB_Scale_Hidden_DigInMode = New System.Windows.Forms.TextBox()
        Me.TB_Scale_Hidden_RatedMotorCurrent = New System.Windows.Forms.TextBox()
        Me.TB_Scale_Hidden_RatedMotorPower = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RB_AI_PS_HP = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_VA = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_W = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_A = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_AI_PS_VLL = New System.Windows.Forms.RadioButton()
        Me.TB_Param_ML_Units = New System.Windows.Forms.Label()
        Me.TB_Param_ML = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LB_AI_IC_PPTW = New System.Windows.Forms.Label()
        Me.LB_AI_IC_PCTW = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TB_AI_IC_PPTVR = New System.Windows.Forms.TextBox()
        Me.TB_AI_IC_SPTVR = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.TB_Scale_Hidden_CT_Pri_Turns = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TB_AI_IC_PCTCR = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TB_AI_IC_SCTCR = New System.Windows.Forms.TextBox()
        Me.TabPageAout = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RB_AO_PS_TOT = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_MIN = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_AVE = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_MAX = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_L3 = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_L2 = New System.Windows.Forms.RadioButton()
        Me.RB_AO_PS_L1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_AO_OS_HP = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_ML = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_PF = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_VA = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_W = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_A = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_AO_OS_F = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Lab_AO_R = New System.Windows.Forms.Label()
        Me.GB_AO_R = New System.Windows.Forms.GroupBox()
        Me.TB_AO_R_20_Units = New System.Windows.Forms.Label()
        Me.TB_AO_R_4_Units = New System.Windows.Forms.Label()
        Me.TB_AO_R_20 = New System.Windows.Forms.TextBox()
        Me.TB_AO_R_4 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lab_AO_R_4 = New System.Windows.Forms.Label()
        Me.TabPageAlm = New System.Windows.Forms.TabPage()
        Me.PicB_Alm_10_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_9_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_8_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_7_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_6_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_5_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_4_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_3_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_2_Stat = New System.Windows.Forms.PictureBox()
        Me.PicB_Alm_1_Stat = New System.Windows.Forms.PictureBox()
        Me.TC_Alm = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.CB_Alm_1_E_Enabled = New System.Windows.Forms.CheckBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.GB_Alm_1_D = New System.Windows.Forms.GroupBox()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_D_Al_Min = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_Sec = New System.Windows.Forms.RadioButton()
        Me.Pnl_Alm_1_D_Ctrl = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_D_Al_10 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_9 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_8 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_7 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_6 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_4 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_3 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_D_Al_1 = New System.Windows.Forms.RadioButton()
        Me.CB_Alm_1_D_Enable = New System.Windows.Forms.CheckBox()
        Me.CB_Alm_1_D_Latch = New System.Windows.Forms.CheckBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.TB_Alm_1_D_Activate = New System.Windows.Forms.TextBox()
        Me.Lab_Alm_1_D = New System.Windows.Forms.Label()
        Me.Lab_Alm_1_S = New System.Windows.Forms.Label()
        Me.GB_Alm_1_S = New System.Windows.Forms.GroupBox()
        Me.RB_Alm_1_S_HP = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_WE = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_ML = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_W = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_A = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_S_F = New System.Windows.Forms.RadioButton()
        Me.Lab_Alm_1_T = New System.Windows.Forms.Label()
        Me.GB_Alm_1_A = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CB_Alm_1_A_OP_3_Enab = New System.Windows.Forms.CheckBox()
        Me.CB_Alm_1_A_OP_2_Enab = New System.Windows.Forms.CheckBox()
        Me.CB_Alm_1_A_OP_1_Enab = New System.Windows.Forms.CheckBox()
        Me.Lab_Alm_1_A_Mess_Text = New System.Windows.Forms.Label()
        Me.CB_Alm_1_A_Mess_Enab = New System.Windows.Forms.CheckBox()
        Me.CtrlB_Alm_1_A_Mess_Edit = New System.Windows.Forms.Button()
        Me.Panel_Alm_1_A_LED_Col = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_A_LED_White = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_A_LED_Off = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_A_LED_Green = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_A_LED_Red = New System.Windows.Forms.RadioButton()
        Me.Panel_Alm_1_A_LED_Flash = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_A_LED_Steady = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_A_LED_Flash = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CB_Alm_1_A_LED_Enab = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Lab_Alm_1_A = New System.Windows.Forms.Label()
        Me.GB_Alm_1_T = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_T_SumPhase = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_T_AnyPhase = New System.Windows.Forms.RadioButton()
        Me.Panel_Alm_1_T_V_H_Hys = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Lab_Alm_1_T_V_H_Value = New System.Windows.Forms.Label()
        Me.Track_Alm_1_T_V_H_Value = New System.Windows.Forms.TrackBar()
        Me.CB_Alm_1_T_Advanced = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RB_Alm_1_T_C_Outside = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_T_C_Between = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_T_C_Below = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_1_T_C_Above = New System.Windows.Forms.RadioButton()
        Me.Panel_Alm_1_T_V_D_Val = New System.Windows.Forms.Panel()
        Me.Lab_Alm_1_T_V_D_BottomLower = New System.Windows.Forms.Label()
        Me.Lab_Alm_1_T_V_D_BottomUpper = New System.Windows.Forms.Label()
        Me.TB_Alm_1_T_V_D_TopUpper = New System.Windows.Forms.TextBox()
        Me.Lab_Alm_1_T_V_D_TopLower = New System.Windows.Forms.Label()
        Me.TB_Alm_1_T_V_D_TopLower = New System.Windows.Forms.TextBox()
        Me.Lab_Alm_1_T_V_D_TopUpper = New System.Windows.Forms.Label()
        Me.TB_Alm_1_T_V_D_BottomUpper = New System.Windows.Forms.TextBox()
        Me.TB_Alm_1_T_V_D_BottomLower = New System.Windows.Forms.TextBox()
        Me.LB_Alm_1_Trigger_Value_Order = New System.Windows.Forms.Label()
        Me.Panel_Alm_1_T_V_H_Val = New System.Windows.Forms.Panel()
        Me.Lab_Alm_1_T_V_H_Upper = New System.Windows.Forms.Label()
        Me.TB_Alm_1_T_V_H_Below = New System.Windows.Forms.TextBox()
        Me.Lab_Alm_1_T_V_H_Lower = New System.Windows.Forms.Label()
        Me.TB_Alm_1_T_V_H_Above = New System.Windows.Forms.TextBox()
        Me.TabPageResponse = New System.Windows.Forms.TabPage()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP3_On_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_45 = New System.Windows.Forms.RadioButton()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP3_On_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_10 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_On_120 = New System.Windows.Forms.RadioButton()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP3_Off_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_45 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_120 = New System.Windows.Forms.RadioButton()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP3_Off_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP3_Off_10 = New System.Windows.Forms.RadioButton()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP1_On_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_45 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP1_On_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_10 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_On_120 = New System.Windows.Forms.RadioButton()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP1_Off_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_45 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_120 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP1_Off_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP1_Off_10 = New System.Windows.Forms.RadioButton()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP2_On_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_45 = New System.Windows.Forms.RadioButton()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP2_On_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_10 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_On_120 = New System.Windows.Forms.RadioButton()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.RB_Resp_OP2_Off_70 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_45 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_120 = New System.Windows.Forms.RadioButton()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.RB_Resp_OP2_Off_90 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_0 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_60 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_0_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_30 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_20 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_2 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_15 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_5 = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_OP2_Off_10 = New System.Windows.Forms.RadioButton()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_Resp_Dac_VSlow = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Dac_Fast = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Dac_Medium = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Dac_Slow = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RB_Resp_B_VSlow = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_B_Fast = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_B_Medium = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_B_Slow = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RB_Resp_Alm_VSlow = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Alm_Fast = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Alm_Medium = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_Alm_Slow = New System.Windows.Forms.RadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RB_Resp_D_Vslow = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_D_Fast = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_D_Medium = New System.Windows.Forms.RadioButton()
        Me.RB_Resp_D_Slow = New System.Windows.Forms.RadioButton()
        Me.TabPageModbusRTU = New System.Windows.Forms.TabPage()
        Me.CtrlB_General_Reset_KWH = New System.Windows.Forms.Button()
        Me.GB_Mod_Rtu_RC = New System.Windows.Forms.GroupBox()
        Me.RB_Modbus_RC_Modbus2Display = New System.Windows.Forms.RadioButton()
        Me.RB_Modbus_RC_IP2Modbus = New System.Windows.Forms.RadioButton()
        Me.L_Mod_Rtu_RC = New System.Windows.Forms.Label()
        Me.LB_M_Sid_Address = New System.Windows.Forms.Label()
        Me.LB_Mod_Rtu_Parity = New System.Windows.Forms.ListBox()
        Me.LB_Mod_Rtu_BaudRate = New System.Windows.Forms.ListBox()
        Me.TB_Mod_Rtu_SlaveID = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TabPageModbusReg = New System.Windows.Forms.TabPage()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.CB_ModbusReg_Log = New System.Windows.Forms.CheckBox()
        Me.TB_ModbusReg_Param_44 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_Status = New System.Windows.Forms.TextBox()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_10 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_9 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_8 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_7 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_6 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_5 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_4 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_3 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_2 = New System.Windows.Forms.Label()
        Me.L_ModbusReg_Param_Alm_1 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_39 = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_38 = New System.Windows.Forms.TextBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_37 = New System.Windows.Forms.TextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_43 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_42 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_41 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_40 = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_36 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_24 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_12 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_35 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_34 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_33 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_32 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_31 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_30 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_29 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_28 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_27 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_26 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_23 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_22 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_21 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_20 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_19 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_18 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_17 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_16 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_15 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_14 = New System.Windows.Forms.TextBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_25 = New System.Windows.Forms.TextBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_13 = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.TB_ModbusReg_Param_11 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_10 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_9 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_8 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_7 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_6 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_5 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_4 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_3 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_2 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_1 = New System.Windows.Forms.TextBox()
        Me.TB_ModbusReg_Param_0 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.LB_ModbusDiag_VLN = New System.Windows.Forms.Label()
        Me.LB_ModbusDiag_A = New System.Windows.Forms.Label()
        Me.LB_ModbusDiag_W = New System.Windows.Forms.Label()
        Me.LB_ModbusDiag_VA = New System.Windows.Forms.Label()
        Me.LB_ModbusDiag_VAR = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.RB_ModbusReg_CommPort_None = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_6 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_5 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_2 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_4 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_3 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_20 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_19 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_18 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_17 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_16 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_15 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_14 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_13 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_12 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_11 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_10 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_9 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_8 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_7 = New System.Windows.Forms.RadioButton()
        Me.RB_ModbusReg_CommPort_1 = New System.Windows.Forms.RadioButton()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TabPageCal = New System.Windows.Forms.TabPage()
        Me.CB_NoUsbCon = New System.Windows.Forms.CheckBox()
        Me.CB_Disp_TestMode = New System.Windows.Forms.CheckBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.TB_Cal_M_SN4 = New System.Windows.Forms.TextBox()
        Me.TB_Cal_M_SN3 = New System.Windows.Forms.TextBox()
        Me.TB_Cal_M_SN2 = New System.Windows.Forms.TextBox()
        Me.TB_Cal_M_SN1 = New System.Windows.Forms.TextBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.TB_Cal_M_DACO = New System.Windows.Forms.TextBox()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.TB_Cal_M_DACS = New System.Windows.Forms.TextBox()
        Me.CtrlB_Cal_Ram2Rom = New System.Windows.Forms.Button()
        Me.CtrlB_Cal_Rom2Ram = New System.Windows.Forms.Button()
        Me.CtrlB_Cal_WriteCal = New System.Windows.Forms.Button()
        Me.CtrlB_Cal_ReadCal = New System.Windows.Forms.Button()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.CtrlB_Cal_LoadCal = New System.Windows.Forms.Button()
        Me.TB_Cal_AC_IoffsetAltC = New System.Windows.Forms.TextBox()
        Me.CtrlB_Cal_StoreCal = New System.Windows.Forms.Button()
        Me.TB_Cal_AC_IgainAltC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IoffsetAltB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IgainAltB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IgainAltA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IoffsetAltA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UoffsetAltC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UgainAltC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UoffsetAltB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UgainAltB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UgainAltA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UoffsetAltA = New System.Windows.Forms.TextBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_PoffsetCF = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PgainCF = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_PoffsetBF = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PgainBF = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PgainAF = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PoffsetAF = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_PhiC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_GainC = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_PhiB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_GainB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_GainA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PhiA = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_QoffsetC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PoffsetC = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_IgainC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_QoffsetB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PoffsetB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_PoffsetA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IoffsetB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IgainB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IgainA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_QoffsetA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UoffsetB = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IoffsetC = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_IoffsetA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UoffsetC = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPageGeneral As TabPage
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents RB_Gen_Energy_KVAH As RadioButton
    Friend WithEvents RB_Gen_Energy_KWH As RadioButton
    Friend WithEvents RB_Gen_Energy_Off As RadioButton
    Friend WithEvents Label210 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Lab_Gen_Intensity As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Track_Gen_Intensity As TrackBar
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Lab_Gen_Alarm_Intensity As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Track_Gen_Alarm_Intensity As TrackBar
    Friend WithEvents Label85 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents GB_Gen_Dig_Output As GroupBox
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents RB_Gen_Dout_3_NC As RadioButton
    Friend WithEvents RB_Gen_Dout_3_NO As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RB_Gen_Dout_1_NC As RadioButton
    Friend WithEvents RB_Gen_Dout_1_NO As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents RB_Gen_Dout_2_NC As RadioButton
    Friend WithEvents RB_Gen_Dout_2_NO As RadioButton
    Friend WithEvents LB_Gen_Dig_Output As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RB_Gen_DC_White As RadioButton
    Friend WithEvents RB_Gen_DC_Off As RadioButton
    Friend WithEvents RB_Gen_DC_Green As RadioButton
    Friend WithEvents RB_Gen_DC_Red As RadioButton
    Friend WithEvents GB_Gen_Network As GroupBox
    Friend WithEvents GB_Gen_Network_CT As GroupBox
    Friend WithEvents RB_Gen_Net_3_CT As RadioButton
    Friend WithEvents RB_Gen_Net_1_CT As RadioButton
    Friend WithEvents RB_Gen_Net_3_Phase As RadioButton
    Friend WithEvents RB_Gen_Net_2_Phase As RadioButton
    Friend WithEvents RB_Gen_Net_1_Phase As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents TabPageParam As TabPage
    Friend WithEvents Panel38 As Panel
    Friend WithEvents RB_Param_PDC_AutoScroll As CheckBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents RB_Param_PDC_Def_TP As RadioButton
    Friend WithEvents RB_Param_PDC_Def_ML As RadioButton
    Friend WithEvents RB_Param_PDC_Def_ATHD As RadioButton
    Friend WithEvents RB_Param_PDC_Def_VTHD As RadioButton
    Friend WithEvents RB_Param_PDC_Def_PF As RadioButton
    Friend WithEvents RB_Param_PDC_Def_VAR As RadioButton
    Friend WithEvents RB_Param_PDC_Def_VA As RadioButton
    Friend WithEvents RB_Param_PDC_Def_W As RadioButton
    Friend WithEvents RB_Param_PDC_Def_A As RadioButton
    Friend WithEvents RB_Param_PDC_Def_VLN As RadioButton
    Friend WithEvents RB_Param_PDC_Def_VLL As RadioButton
    Friend WithEvents RB_Param_PDC_Def_Hz As RadioButton
    Friend WithEvents Panel28 As Panel
    Friend WithEvents CB_Param_EnDisp_VA As CheckBox
    Friend WithEvents Label59 As Label
    Friend WithEvents CB_Param_EnDisp_VAR As CheckBox
    Friend WithEvents CB_Param_EnDisp_TP As CheckBox
    Friend WithEvents CB_Param_EnDisp_PF As CheckBox
    Friend WithEvents CB_Param_EnDisp_VTHD As CheckBox
    Friend WithEvents CB_Param_EnDisp_ATHD As CheckBox
    Friend WithEvents CB_Param_EnDisp_ML As CheckBox
    Friend WithEvents CB_Param_EnDisp_W As CheckBox
    Friend WithEvents CB_Param_EnDisp_A As CheckBox
    Friend WithEvents CB_Param_EnDisp_VLN As CheckBox
    Friend WithEvents CB_Param_EnDisp_VLL As CheckBox
    Friend WithEvents CB_Param_EnDisp_Hz As CheckBox
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents LB_Param_PDC_AutoScroll As Label
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents Panel29 As Panel
    Friend WithEvents TB_Param_PDC_Bar_Hz As TextBox
    Friend WithEvents TB_Param_PDC_Bar_VLL As TextBox
    Friend WithEvents TB_Param_PDC_Bar_VLN As TextBox
    Friend WithEvents TB_Param_PDC_Bar_A As TextBox
    Friend WithEvents TB_Param_PDC_Bar_W As TextBox
    Friend WithEvents TB_Param_PDC_Bar_VA As TextBox
    Friend WithEvents LB_Param_PDC_Scale_TP As Label
    Friend WithEvents TB_Param_PDC_Bar_VAR As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents TB_Param_PDC_Bar_TP As TextBox
    Friend WithEvents TB_Param_PDC_Bar_PF As TextBox
    Friend WithEvents TB_Param_PDC_Bar_VTHD As TextBox
    Friend WithEvents TB_Param_PDC_Bar_ATHD As TextBox
    Friend WithEvents TB_Param_PDC_Bar_ML As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents LB_Param_PDC_Scale_VLL As Label
    Friend WithEvents LB_Param_PDC_Scale_VLN As Label
    Friend WithEvents LB_Param_PDC_Scale_A As Label
    Friend WithEvents LB_Param_PDC_Scale_W As Label
    Friend WithEvents LB_Param_PDC_Scale_VA As Label
    Friend WithEvents LB_Param_PDC_Scale_VAR As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Panel32 As Panel
    Friend WithEvents Label161 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_VLL As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_VLL As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_VLL As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_VLL As RadioButton
    Friend WithEvents Panel8 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_VLN As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_VLN As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_VLN As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_VLN As RadioButton
    Friend WithEvents Panel11 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_A As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_A As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_A As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_A As RadioButton
    Friend WithEvents Panel13 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_ML As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_ML As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_ML As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_ML As RadioButton
    Friend WithEvents Panel15 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_ATHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_ATHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_ATHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_ATHD As RadioButton
    Friend WithEvents Panel18 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_TP As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_TP As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_TP As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_TP As RadioButton
    Friend WithEvents Panel17 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_VTHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_VTHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_VTHD As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_VTHD As RadioButton
    Friend WithEvents Panel19 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_PF As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_PF As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_PF As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_PF As RadioButton
    Friend WithEvents Label20 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_VAR As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_VAR As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_VAR As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_VAR As RadioButton
    Friend WithEvents Panel23 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_VA As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_VA As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_VA As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_VA As RadioButton
    Friend WithEvents Panel25 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_W As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_W As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_W As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_W As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents RB_Param_PDC_DP_0_Hz As RadioButton
    Friend WithEvents RB_Param_PDC_DP_3_Hz As RadioButton
    Friend WithEvents RB_Param_PDC_DP_1_Hz As RadioButton
    Friend WithEvents RB_Param_PDC_DP_2_Hz As RadioButton
    Friend WithEvents Label164 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label163 As Label
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RB_Param_PDC_Units_Hz As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents RB_Param_PDC_Units_MVLL As RadioButton
    Friend WithEvents RB_Param_PDC_Units_VLL As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KVLL As RadioButton
    Friend WithEvents Panel7 As Panel
    Friend WithEvents RB_Param_PDC_Units_MVLN As RadioButton
    Friend WithEvents RB_Param_PDC_Units_VLN As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KVLN As RadioButton
    Friend WithEvents Panel10 As Panel
    Friend WithEvents RB_Param_PDC_Units_MA As RadioButton
    Friend WithEvents RB_Param_PDC_Units_A As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KA As RadioButton
    Friend WithEvents Panel20 As Panel
    Friend WithEvents RB_Param_PDC_Units_MVAR As RadioButton
    Friend WithEvents RB_Param_PDC_Units_VAR As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KVAR As RadioButton
    Friend WithEvents Panel22 As Panel
    Friend WithEvents RB_Param_PDC_Units_MVA As RadioButton
    Friend WithEvents RB_Param_PDC_Units_VA As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KVA As RadioButton
    Friend WithEvents Panel12 As Panel
    Friend WithEvents RB_Param_PDC_Units_TVAr As RadioButton
    Friend WithEvents RB_Param_PDC_Units_TW As RadioButton
    Friend WithEvents RB_Param_PDC_Units_TVA As RadioButton
    Friend WithEvents Panel24 As Panel
    Friend WithEvents RB_Param_PDC_Units_MW As RadioButton
    Friend WithEvents RB_Param_PDC_Units_W As RadioButton
    Friend WithEvents RB_Param_PDC_Units_KW As RadioButton
    Friend WithEvents Panel16 As Panel
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RB_Param_PDC_Units_PF As RadioButton
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel26 As Panel
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents RB_Param_PDC_Units_Vthd As RadioButton
    Friend WithEvents RadioButton13 As RadioButton
    Friend WithEvents Panel27 As Panel
    Friend WithEvents RadioButton14 As RadioButton
    Friend WithEvents RB_Param_PDC_Units_Athd As RadioButton
    Friend WithEvents RadioButton16 As RadioButton
    Friend WithEvents Panel30 As Panel
    Friend WithEvents RadioButton17 As RadioButton
    Friend WithEvents RB_Param_PDC_Units_Max As RadioButton
    Friend WithEvents RadioButton19 As RadioButton
    Friend WithEvents Panel37 As Panel
    Friend WithEvents Label19 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents TabPageAin As TabPage
    Friend WithEvents Label243 As Label
    Friend WithEvents Label241 As Label
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents CB_AI_AS_Dig As CheckBox
    Friend WithEvents CB_AI_AS_Under As CheckBox
    Friend WithEvents CB_AI_AS_Over As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label246 As Label
    Friend WithEvents Label245 As Label
    Friend WithEvents Label244 As Label
    Friend WithEvents TB_Scale_Hidden_DigInMode As TextBox
    Friend WithEvents TB_Scale_Hidden_RatedMotorCurrent As TextBox
    Friend WithEvents TB_Scale_Hidden_RatedMotorPower As TextBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents RB_AI_PS_HP As RadioButton
    Friend WithEvents RB_AI_PS_VAR As RadioButton
    Friend WithEvents RB_AI_PS_VA As RadioButton
    Friend WithEvents RB_AI_PS_W As RadioButton
    Friend WithEvents RB_AI_PS_A As RadioButton
    Friend WithEvents RB_AI_PS_VLN As RadioButton
    Friend WithEvents RB_AI_PS_VLL As RadioButton
    Friend WithEvents TB_Param_ML_Units As Label
    Friend WithEvents TB_Param_ML As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LB_AI_IC_PPTW As Label
    Friend WithEvents LB_AI_IC_PCTW As Label
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents Label101 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents TB_AI_IC_PPTVR As TextBox
    Friend WithEvents TB_AI_IC_SPTVR As TextBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label166 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label242 As Label
    Friend WithEvents TB_Scale_Hidden_CT_Pri_Turns As TextBox
    Friend WithEvents Label99 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents TB_AI_IC_PCTCR As TextBox
    Friend WithEvents Label83 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents TB_AI_IC_SCTCR As TextBox
    Friend WithEvents TabPageAout As TabPage
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents RB_AO_PS_TOT As RadioButton
    Friend WithEvents RB_AO_PS_MIN As RadioButton
    Friend WithEvents RB_AO_PS_AVE As RadioButton
    Friend WithEvents RB_AO_PS_MAX As RadioButton
    Friend WithEvents RB_AO_PS_L3 As RadioButton
    Friend WithEvents RB_AO_PS_L2 As RadioButton
    Friend WithEvents RB_AO_PS_L1 As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_AO_OS_HP As RadioButton
    Friend WithEvents RB_AO_OS_ML As RadioButton
    Friend WithEvents RB_AO_OS_ATHD As RadioButton
    Friend WithEvents RB_AO_OS_VTHD As RadioButton
    Friend WithEvents RB_AO_OS_PF As RadioButton
    Friend WithEvents RB_AO_OS_VAR As RadioButton
    Friend WithEvents RB_AO_OS_VA As RadioButton
    Friend WithEvents RB_AO_OS_W As RadioButton
    Friend WithEvents RB_AO_OS_A As RadioButton
    Friend WithEvents RB_AO_OS_VLN As RadioButton
    Friend WithEvents RB_AO_OS_VLL As RadioButton
    Friend WithEvents RB_AO_OS_F As RadioButton
    Friend WithEvents Label45 As Label
    Friend WithEvents Lab_AO_R As Label
    Friend WithEvents GB_AO_R As GroupBox
    Friend WithEvents TB_AO_R_20_Units As Label
    Friend WithEvents TB_AO_R_4_Units As Label
    Friend WithEvents TB_AO_R_20 As TextBox
    Friend WithEvents TB_AO_R_4 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Lab_AO_R_4 As Label
    Friend WithEvents TabPageAlm As TabPage
    Friend WithEvents PicB_Alm_10_Stat As PictureBox
    Friend WithEvents PicB_Alm_9_Stat As PictureBox
    Friend WithEvents PicB_Alm_8_Stat As PictureBox
    Friend WithEvents PicB_Alm_7_Stat As PictureBox
    Friend WithEvents PicB_Alm_6_Stat As PictureBox
    Friend WithEvents PicB_Alm_5_Stat As PictureBox
    Friend WithEvents PicB_Alm_4_Stat As PictureBox
    Friend WithEvents PicB_Alm_3_Stat As PictureBox
    Friend WithEvents PicB_Alm_2_Stat As PictureBox
    Friend WithEvents PicB_Alm_1_Stat As PictureBox
    Friend WithEvents TC_Alm As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents CB_Alm_1_E_Enabled As CheckBox
    Friend WithEvents Label240 As Label
    Friend WithEvents GB_Alm_1_D As GroupBox
    Friend WithEvents Label239 As Label
    Friend WithEvents Panel44 As Panel
    Friend WithEvents RB_Alm_1_D_Al_Min As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_Sec As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_10 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_9 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_8 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_7 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_6 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_5 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_4 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_3 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_2 As RadioButton
    Friend WithEvents RB_Alm_1_D_Al_1 As RadioButton
    Friend WithEvents CB_Alm_1_D_Latch As CheckBox
    Friend WithEvents Label238 As Label
    Friend WithEvents Lab_Alm_1_D As Label
    Friend WithEvents Lab_Alm_1_S As Label
    Friend WithEvents GB_Alm_1_S As GroupBox
    Friend WithEvents RB_Alm_1_S_HP As RadioButton
    Friend WithEvents RB_Alm_1_S_WE As RadioButton
    Friend WithEvents RB_Alm_1_S_ML As RadioButton
    Friend WithEvents RB_Alm_1_S_ATHD As RadioButton
    Friend WithEvents RB_Alm_1_S_VTHD As RadioButton
    Friend WithEvents RB_Alm_1_S_PF As RadioButton
    Friend WithEvents RB_Alm_1_S_VAR As RadioButton
    Friend WithEvents RB_Alm_1_S_VA As RadioButton
    Friend WithEvents RB_Alm_1_S_W As RadioButton
    Friend WithEvents RB_Alm_1_S_A As RadioButton
    Friend WithEvents RB_Alm_1_S_VLN As RadioButton
    Friend WithEvents RB_Alm_1_S_VLL As RadioButton
    Friend WithEvents RB_Alm_1_S_F As RadioButton
    Friend WithEvents Lab_Alm_1_T As Label
    Friend WithEvents GB_Alm_1_A As GroupBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CB_Alm_1_A_OP_3_Enab As CheckBox
    Friend WithEvents CB_Alm_1_A_OP_2_Enab As CheckBox
    Friend WithEvents CB_Alm_1_A_OP_1_Enab As CheckBox
    Friend WithEvents Lab_Alm_1_A_Mess_Text As Label
    Friend WithEvents CB_Alm_1_A_Mess_Enab As CheckBox
    Friend WithEvents CtrlB_Alm_1_A_Mess_Edit As Button
    Friend WithEvents Panel_Alm_1_A_LED_Col As Panel
    Friend WithEvents RB_Alm_1_A_LED_White As RadioButton
    Friend WithEvents RB_Alm_1_A_LED_Off As RadioButton
    Friend WithEvents RB_Alm_1_A_LED_Green As RadioButton
    Friend WithEvents RB_Alm_1_A_LED_Red As RadioButton
    Friend WithEvents Panel_Alm_1_A_LED_Flash As Panel
    Friend WithEvents RB_Alm_1_A_LED_Steady As RadioButton
    Friend WithEvents RB_Alm_1_A_LED_Flash As RadioButton
    Friend WithEvents Label43 As Label
    Friend WithEvents CB_Alm_1_A_LED_Enab As CheckBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Lab_Alm_1_A As Label
    Friend WithEvents GB_Alm_1_T As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RB_Alm_1_T_SumPhase As RadioButton
    Friend WithEvents RB_Alm_1_T_AnyPhase As RadioButton
    Friend WithEvents Panel_Alm_1_T_V_H_Hys As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Lab_Alm_1_T_V_H_Value As Label
    Friend WithEvents Track_Alm_1_T_V_H_Value As TrackBar
    Friend WithEvents CB_Alm_1_T_Advanced As CheckBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents RB_Alm_1_T_C_Outside As RadioButton
    Friend WithEvents RB_Alm_1_T_C_Between As RadioButton
    Friend WithEvents RB_Alm_1_T_C_Below As RadioButton
    Friend WithEvents RB_Alm_1_T_C_Above As RadioButton
    Friend WithEvents Panel_Alm_1_T_V_D_Val As Panel
    Friend WithEvents Lab_Alm_1_T_V_D_BottomLower As Label
    Friend WithEvents Lab_Alm_1_T_V_D_BottomUpper As Label
    Friend WithEvents TB_Alm_1_T_V_D_TopUpper As TextBox
    Friend WithEvents Lab_Alm_1_T_V_D_TopLower As Label
    Friend WithEvents TB_Alm_1_T_V_D_TopLower As TextBox
    Friend WithEvents Lab_Alm_1_T_V_D_TopUpper As Label
    Friend WithEvents TB_Alm_1_T_V_D_BottomUpper As TextBox
    Friend WithEvents TB_Alm_1_T_V_D_BottomLower As TextBox
    Friend WithEvents LB_Alm_1_Trigger_Value_Order As Label
    Friend WithEvents Panel_Alm_1_T_V_H_Val As Panel
    Friend WithEvents Lab_Alm_1_T_V_H_Upper As Label
    Friend WithEvents TB_Alm_1_T_V_H_Below As TextBox
    Friend WithEvents Lab_Alm_1_T_V_H_Lower As Label
    Friend WithEvents TB_Alm_1_T_V_H_Above As TextBox
    Friend WithEvents TabPageResponse As TabPage
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents Label221 As Label
    Friend WithEvents Label222 As Label
    Friend WithEvents Label223 As Label
    Friend WithEvents Panel42 As Panel
    Friend WithEvents RB_Resp_OP3_On_70 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_45 As RadioButton
    Friend WithEvents Label224 As Label
    Friend WithEvents RB_Resp_OP3_On_0 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_1 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_2 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_5 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_10 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_15 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_20 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_30 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_60 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_90 As RadioButton
    Friend WithEvents RB_Resp_OP3_On_120 As RadioButton
    Friend WithEvents Label225 As Label
    Friend WithEvents Panel43 As Panel
    Friend WithEvents RB_Resp_OP3_Off_70 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_45 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_120 As RadioButton
    Friend WithEvents Label226 As Label
    Friend WithEvents RB_Resp_OP3_Off_90 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_0 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_60 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_30 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_1 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_20 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_2 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_15 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_5 As RadioButton
    Friend WithEvents RB_Resp_OP3_Off_10 As RadioButton
    Friend WithEvents Label227 As Label
    Friend WithEvents Label228 As Label
    Friend WithEvents Label229 As Label
    Friend WithEvents Label230 As Label
    Friend WithEvents Label231 As Label
    Friend WithEvents Label232 As Label
    Friend WithEvents Label233 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents Label235 As Label
    Friend WithEvents Label236 As Label
    Friend WithEvents Label237 As Label
    Friend WithEvents Label220 As Label
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Panel33 As Panel
    Friend WithEvents RB_Resp_OP1_On_70 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_45 As RadioButton
    Friend WithEvents Label27 As Label
    Friend WithEvents RB_Resp_OP1_On_0 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_1 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_2 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_5 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_10 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_15 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_20 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_30 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_60 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_90 As RadioButton
    Friend WithEvents RB_Resp_OP1_On_120 As RadioButton
    Friend WithEvents Panel34 As Panel
    Friend WithEvents RB_Resp_OP1_Off_70 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_45 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_120 As RadioButton
    Friend WithEvents Label31 As Label
    Friend WithEvents RB_Resp_OP1_Off_90 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_0 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_60 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_30 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_1 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_20 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_2 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_15 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_5 As RadioButton
    Friend WithEvents RB_Resp_OP1_Off_10 As RadioButton
    Friend WithEvents Label103 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Panel35 As Panel
    Friend WithEvents RB_Resp_OP2_On_70 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_45 As RadioButton
    Friend WithEvents Label124 As Label
    Friend WithEvents RB_Resp_OP2_On_0 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_1 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_2 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_5 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_10 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_15 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_20 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_30 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_60 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_90 As RadioButton
    Friend WithEvents RB_Resp_OP2_On_120 As RadioButton
    Friend WithEvents Label125 As Label
    Friend WithEvents Panel31 As Panel
    Friend WithEvents RB_Resp_OP2_Off_70 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_45 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_120 As RadioButton
    Friend WithEvents Label117 As Label
    Friend WithEvents RB_Resp_OP2_Off_90 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_0 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_60 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_0_5 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_30 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_1 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_20 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_2 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_15 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_5 As RadioButton
    Friend WithEvents RB_Resp_OP2_Off_10 As RadioButton
    Friend WithEvents Label126 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents Label165 As Label
    Friend WithEvents Label167 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents Label169 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RB_Resp_Dac_VSlow As RadioButton
    Friend WithEvents RB_Resp_Dac_Fast As RadioButton
    Friend WithEvents RB_Resp_Dac_Medium As RadioButton
    Friend WithEvents RB_Resp_Dac_Slow As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents RB_Resp_B_VSlow As RadioButton
    Friend WithEvents RB_Resp_B_Fast As RadioButton
    Friend WithEvents RB_Resp_B_Medium As RadioButton
    Friend WithEvents RB_Resp_B_Slow As RadioButton
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RB_Resp_Alm_VSlow As RadioButton
    Friend WithEvents RB_Resp_Alm_Fast As RadioButton
    Friend WithEvents RB_Resp_Alm_Medium As RadioButton
    Friend WithEvents RB_Resp_Alm_Slow As RadioButton
    Friend WithEvents Label49 As Label
    Friend WithEvents lstResults As ListBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RB_Resp_D_Vslow As RadioButton
    Friend WithEvents RB_Resp_D_Fast As RadioButton
    Friend WithEvents RB_Resp_D_Medium As RadioButton
    Friend WithEvents RB_Resp_D_Slow As RadioButton
    Friend WithEvents TabPageModbusRTU As TabPage
    Friend WithEvents CtrlB_General_Reset_KWH As Button
    Friend WithEvents GB_Mod_Rtu_RC As GroupBox
    Friend WithEvents RB_Modbus_RC_Modbus2Display As RadioButton
    Friend WithEvents RB_Modbus_RC_IP2Modbus As RadioButton
    Friend WithEvents L_Mod_Rtu_RC As Label
    Friend WithEvents LB_M_Sid_Address As Label
    Friend WithEvents LB_Mod_Rtu_Parity As ListBox
    Friend WithEvents LB_Mod_Rtu_BaudRate As ListBox
    Friend WithEvents TB_Mod_Rtu_SlaveID As TextBox
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents TabPageModbusReg As TabPage
    Friend WithEvents Label219 As Label
    Friend WithEvents Label218 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Panel40 As Panel
    Friend WithEvents TB_ModbusReg_Param_44 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_10 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_9 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_8 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_7 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_6 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_5 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_4 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_3 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_2 As Label
    Friend WithEvents L_ModbusReg_Param_Alm_1 As Label
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TB_ModbusReg_Param_39 As TextBox
    Friend WithEvents Label176 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents TB_ModbusReg_Param_38 As TextBox
    Friend WithEvents Label178 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents TB_ModbusReg_Param_37 As TextBox
    Friend WithEvents Label207 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label217 As Label
    Friend WithEvents Label216 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents Label198 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Label193 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents Label183 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Panel39 As Panel
    Friend WithEvents RB_ModbusReg_CommPort_None As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_6 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_5 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_2 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_4 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_3 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_20 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_19 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_18 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_17 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_16 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_15 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_14 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_13 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_12 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_11 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_10 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_9 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_8 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_7 As RadioButton
    Friend WithEvents RB_ModbusReg_CommPort_1 As RadioButton
    Friend WithEvents Label108 As Label
    Friend WithEvents TabPageCal As TabPage
    Friend WithEvents CB_NoUsbCon As CheckBox
    Friend WithEvents CB_Disp_TestMode As CheckBox
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents TB_Cal_M_SN4 As TextBox
    Friend WithEvents TB_Cal_M_SN3 As TextBox
    Friend WithEvents TB_Cal_M_SN2 As TextBox
    Friend WithEvents TB_Cal_M_SN1 As TextBox
    Friend WithEvents Label179 As Label
    Friend WithEvents Label189 As Label
    Friend WithEvents TB_Cal_M_DACO As TextBox
    Friend WithEvents Label190 As Label
    Friend WithEvents TB_Cal_M_DACS As TextBox
    Friend WithEvents CtrlB_Cal_Ram2Rom As Button
    Friend WithEvents CtrlB_Cal_Rom2Ram As Button
    Friend WithEvents CtrlB_Cal_WriteCal As Button
    Friend WithEvents CtrlB_Cal_ReadCal As Button
    Friend WithEvents Label143 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents CtrlB_Cal_LoadCal As Button
    Friend WithEvents TB_Cal_AC_IoffsetAltC As TextBox
    Friend WithEvents CtrlB_Cal_StoreCal As Button
    Friend WithEvents TB_Cal_AC_IgainAltC As TextBox
    Friend WithEvents TB_Cal_AC_IoffsetAltB As TextBox
    Friend WithEvents TB_Cal_AC_IgainAltB As TextBox
    Friend WithEvents TB_Cal_AC_IgainAltA As TextBox
    Friend WithEvents TB_Cal_AC_IoffsetAltA As TextBox
    Friend WithEvents TB_Cal_AC_UoffsetAltC As TextBox
    Friend WithEvents TB_Cal_AC_UgainAltC As TextBox
    Friend WithEvents TB_Cal_AC_UoffsetAltB As TextBox
    Friend WithEvents TB_Cal_AC_UgainAltB As TextBox
    Friend WithEvents TB_Cal_AC_UgainAltA As TextBox
    Friend WithEvents TB_Cal_AC_UoffsetAltA As TextBox
    Friend WithEvents Label213 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents TB_Cal_AC_PoffsetCF As TextBox
    Friend WithEvents TB_Cal_AC_PgainCF As TextBox
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents TB_Cal_AC_PoffsetBF As TextBox
    Friend WithEvents TB_Cal_AC_PgainBF As TextBox
    Friend WithEvents TB_Cal_AC_PgainAF As TextBox
    Friend WithEvents TB_Cal_AC_PoffsetAF As TextBox
    Friend WithEvents Label158 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents TB_Cal_AC_PhiC As TextBox
    Friend WithEvents TB_Cal_AC_GainC As TextBox
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents TB_Cal_AC_PhiB As TextBox
    Friend WithEvents TB_Cal_AC_GainB As TextBox
    Friend WithEvents TB_Cal_AC_GainA As TextBox
    Friend WithEvents TB_Cal_AC_PhiA As TextBox
    Friend WithEvents Label145 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents TB_Cal_AC_QoffsetC As TextBox
    Friend WithEvents TB_Cal_AC_PoffsetC As TextBox
    Friend WithEvents Label81 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label131 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TB_Cal_AC_IgainC As TextBox
    Friend WithEvents TB_Cal_AC_QoffsetB As TextBox
    Friend WithEvents TB_Cal_AC_PoffsetB As TextBox
    Friend WithEvents TB_Cal_AC_PoffsetA As TextBox
    Friend WithEvents TB_Cal_AC_IoffsetB As TextBox
    Friend WithEvents TB_Cal_AC_IgainB As TextBox
    Friend WithEvents TB_Cal_AC_IgainA As TextBox
    Friend WithEvents TB_Cal_AC_QoffsetA As TextBox
    Friend WithEvents TB_Cal_AC_UoffsetB As TextBox
    Friend WithEvents TB_Cal_AC_IoffsetC As TextBox
    Friend WithEvents TB_Cal_AC_IoffsetA As TextBox
    Friend WithEvents TB_Cal_AC_UoffsetC As TextBox
    Friend WithEvents Label65 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents TB_Cal_AC_UgainA As TextBox
    Friend WithEvents Label113 As Label
    Friend WithEvents TB_Cal_AC_UoffsetA As TextBox
    Friend WithEvents TB_Cal_AC_UgainC As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents TB_Cal_AC_UgainB As TextBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Btn_ReadFile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Btn_WriteFile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents LoadFactoryDefaultsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents APMToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Btn_ReadAPM As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Btn_WriteAPM As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutDorderiaConfiguratorToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EnableFullConfiguratorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Btn_RestoreAPM As Button
    Friend WithEvents Btn_ReadAPM_WriteFile As Button
    Friend WithEvents Btn_ReadFile_WriteAPM As Button

End Class
