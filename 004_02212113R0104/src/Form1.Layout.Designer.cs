namespace _022121_13_R01_04
{
    public partial class Form1
    {
        public Form1()
        {
            base.Load += Form1_Load;
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// The form's view, written plainly: every control the code uses, on the tab page its
        /// name names, with each group of option buttons in its own container.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPageDisplay = new System.Windows.Forms.TabPage();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.RB_Disp_DC_LED_Red = new System.Windows.Forms.RadioButton();
            this.RB_Disp_DC_LED_Green = new System.Windows.Forms.RadioButton();
            this.RB_Disp_DC_LED_Blue = new System.Windows.Forms.RadioButton();
            this.RB_Disp_DC_LED_Yellow = new System.Windows.Forms.RadioButton();
            this.RB_Disp_DC_LED_Orange = new System.Windows.Forms.RadioButton();
            this.RB_Disp_DC_LED_White = new System.Windows.Forms.RadioButton();
            this.GroupBox8 = new System.Windows.Forms.GroupBox();
            this.Track_Disp_LED_Intensity = new System.Windows.Forms.TrackBar();
            this.Lab_Disp_LED_Intensity = new System.Windows.Forms.Label();
            this.GroupBox20 = new System.Windows.Forms.GroupBox();
            this.RB_Disp_LDP_0 = new System.Windows.Forms.RadioButton();
            this.RB_Disp_LDP_1 = new System.Windows.Forms.RadioButton();
            this.RB_Disp_LDP_2 = new System.Windows.Forms.RadioButton();
            this.RB_Disp_LDP_3 = new System.Windows.Forms.RadioButton();
            this.GroupBox10 = new System.Windows.Forms.GroupBox();
            this.RB_Disp_Cal_None = new System.Windows.Forms.RadioButton();
            this.RB_Disp_Cal_1 = new System.Windows.Forms.RadioButton();
            this.RB_Disp_Cal_2 = new System.Windows.Forms.RadioButton();
            this.RB_Disp_Cal_5 = new System.Windows.Forms.RadioButton();
            this.GroupBox6 = new System.Windows.Forms.GroupBox();
            this.Lab_Disp_Def_Mess_Edit = new System.Windows.Forms.Label();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.CB_Disp_BGS_Percent = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_Centre = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_Mirror = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_BarSwop = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_Peak_Bar = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_Peak_Digit = new System.Windows.Forms.CheckBox();
            this.CB_Disp_BGS_Peak_Hold = new System.Windows.Forms.CheckBox();
            this.TB_Disp_BGS_Disp_Max = new System.Windows.Forms.TextBox();
            this.TB_Disp_BGS_Disp_Min = new System.Windows.Forms.TextBox();
            this.Lab_Disp_BGS_BGST_1 = new System.Windows.Forms.Label();
            this.Lab_Disp_BGS_BGST_2 = new System.Windows.Forms.Label();
            this.Lab_Disp_BGS_BGST_3 = new System.Windows.Forms.Label();
            this.Lab_Disp_BGS_BGST_4 = new System.Windows.Forms.Label();
            this.Lab_Disp_BGS_BGST_5 = new System.Windows.Forms.Label();
            this.CB_Disp_Rounding = new System.Windows.Forms.CheckBox();
            this.CB_Disp_TestMode = new System.Windows.Forms.CheckBox();
            this.TabPageAin = new System.Windows.Forms.TabPage();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.RB_AI_IS_AC_V = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_C_CT = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_C_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_AP_CT = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_AP_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_RP_CT = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_RP_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_ApP_CT = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_ApP_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_Pf_CT = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_AC_Pf_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_DC_V_D = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_DC_C_Dir = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_DC_C_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_DC_P_Dir = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_DC_P_Shunt = new System.Windows.Forms.RadioButton();
            this.RB_AI_IS_Freq = new System.Windows.Forms.RadioButton();
            this.GroupBox14 = new System.Windows.Forms.GroupBox();
            this.TB_AI_IC_PCTCR = new System.Windows.Forms.TextBox();
            this.TB_AI_IC_SCTCR = new System.Windows.Forms.TextBox();
            this.TB_AI_IC_SVR = new System.Windows.Forms.TextBox();
            this.TB_AI_IC_SCR = new System.Windows.Forms.TextBox();
            this.TB_AI_IC_SR = new System.Windows.Forms.TextBox();
            this.TabPageScale = new System.Windows.Forms.TabPage();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.RB_Scale_None = new System.Windows.Forms.RadioButton();
            this.RB_Scale_SO = new System.Windows.Forms.RadioButton();
            this.RB_Scale_Lin = new System.Windows.Forms.RadioButton();
            this.Panel_Scale_SO = new System.Windows.Forms.Panel();
            this.TB_Scale_SO_Scale = new System.Windows.Forms.TextBox();
            this.TB_Scale_SO_Offset = new System.Windows.Forms.TextBox();
            this.Track_Scale_NoDataPnts = new System.Windows.Forms.TrackBar();
            this.Panel5 = new System.Windows.Forms.Panel();
            this.Panel_Scale_Lin = new System.Windows.Forms.Panel();
            this.Label74 = new System.Windows.Forms.Label();
            this.Lin_Lab_0 = new System.Windows.Forms.Label();
            this.Lin_In_0 = new System.Windows.Forms.TextBox();
            this.Lin_Out_0 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_1 = new System.Windows.Forms.Label();
            this.Lin_In_1 = new System.Windows.Forms.TextBox();
            this.Lin_Out_1 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_2 = new System.Windows.Forms.Label();
            this.Lin_In_2 = new System.Windows.Forms.TextBox();
            this.Lin_Out_2 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_3 = new System.Windows.Forms.Label();
            this.Lin_In_3 = new System.Windows.Forms.TextBox();
            this.Lin_Out_3 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_4 = new System.Windows.Forms.Label();
            this.Lin_In_4 = new System.Windows.Forms.TextBox();
            this.Lin_Out_4 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_5 = new System.Windows.Forms.Label();
            this.Lin_In_5 = new System.Windows.Forms.TextBox();
            this.Lin_Out_5 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_6 = new System.Windows.Forms.Label();
            this.Lin_In_6 = new System.Windows.Forms.TextBox();
            this.Lin_Out_6 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_7 = new System.Windows.Forms.Label();
            this.Lin_In_7 = new System.Windows.Forms.TextBox();
            this.Lin_Out_7 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_8 = new System.Windows.Forms.Label();
            this.Lin_In_8 = new System.Windows.Forms.TextBox();
            this.Lin_Out_8 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_9 = new System.Windows.Forms.Label();
            this.Lin_In_9 = new System.Windows.Forms.TextBox();
            this.Lin_Out_9 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_10 = new System.Windows.Forms.Label();
            this.Lin_In_10 = new System.Windows.Forms.TextBox();
            this.Lin_Out_10 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_11 = new System.Windows.Forms.Label();
            this.Lin_In_11 = new System.Windows.Forms.TextBox();
            this.Lin_Out_11 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_12 = new System.Windows.Forms.Label();
            this.Lin_In_12 = new System.Windows.Forms.TextBox();
            this.Lin_Out_12 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_13 = new System.Windows.Forms.Label();
            this.Lin_In_13 = new System.Windows.Forms.TextBox();
            this.Lin_Out_13 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_14 = new System.Windows.Forms.Label();
            this.Lin_In_14 = new System.Windows.Forms.TextBox();
            this.Lin_Out_14 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_15 = new System.Windows.Forms.Label();
            this.Lin_In_15 = new System.Windows.Forms.TextBox();
            this.Lin_Out_15 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_16 = new System.Windows.Forms.Label();
            this.Lin_In_16 = new System.Windows.Forms.TextBox();
            this.Lin_Out_16 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_17 = new System.Windows.Forms.Label();
            this.Lin_In_17 = new System.Windows.Forms.TextBox();
            this.Lin_Out_17 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_18 = new System.Windows.Forms.Label();
            this.Lin_In_18 = new System.Windows.Forms.TextBox();
            this.Lin_Out_18 = new System.Windows.Forms.TextBox();
            this.Lin_Lab_19 = new System.Windows.Forms.Label();
            this.Lin_In_19 = new System.Windows.Forms.TextBox();
            this.Lin_Out_19 = new System.Windows.Forms.TextBox();
            this.TabPageAlm1 = new System.Windows.Forms.TabPage();
            this.CB_Alm_1_E_Enab = new System.Windows.Forms.CheckBox();
            this.GB_Alm_1_T = new System.Windows.Forms.GroupBox();
            this.Panel9 = new System.Windows.Forms.Panel();
            this.RB_Alm_1_T_C_Above = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_T_C_Below = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_T_C_Between = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_T_C_Outside = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_T_V_H = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_T_V_D = new System.Windows.Forms.RadioButton();
            this.Panel_Alm_1_T_V_H_Val = new System.Windows.Forms.Panel();
            this.TB_Alm_1_T_V_H_Above = new System.Windows.Forms.TextBox();
            this.TB_Alm_1_T_V_H_Below = new System.Windows.Forms.TextBox();
            this.Panel_Alm_1_T_V_H_Hys = new System.Windows.Forms.Panel();
            this.Track_Alm_1_T_V_H_Value = new System.Windows.Forms.TrackBar();
            this.Lab_Alm_1_T_V_H_Value = new System.Windows.Forms.Label();
            this.Panel_Alm_1_T_V_D_Val = new System.Windows.Forms.Panel();
            this.TB_Alm_1_T_V_D_TopUpper = new System.Windows.Forms.TextBox();
            this.TB_Alm_1_T_V_D_TopLower = new System.Windows.Forms.TextBox();
            this.TB_Alm_1_T_V_D_BottomUpper = new System.Windows.Forms.TextBox();
            this.TB_Alm_1_T_V_D_BottomLower = new System.Windows.Forms.TextBox();
            this.GB_Alm_1_A = new System.Windows.Forms.GroupBox();
            this.CB_Alm_1_A_Mess_Enab = new System.Windows.Forms.CheckBox();
            this.Lab_Alm_1_A_Mess_Text = new System.Windows.Forms.Label();
            this.CB_Alm_1_A_LED_Enab = new System.Windows.Forms.CheckBox();
            this.Panel_Alm_1_A_LED_Flash = new System.Windows.Forms.Panel();
            this.RB_Alm_1_A_LED_Steady = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_Flash = new System.Windows.Forms.RadioButton();
            this.Panel_Alm_1_A_LED_Col = new System.Windows.Forms.Panel();
            this.RB_Alm_1_A_LED_Red = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_Green = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_Blue = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_Yellow = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_Orange = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_LED_White = new System.Windows.Forms.RadioButton();
            this.GB_Alm_1_A_LED_Intensity = new System.Windows.Forms.GroupBox();
            this.Track_Alm_1_A_LED_Intensity = new System.Windows.Forms.TrackBar();
            this.Lab_Alm_1_A_LED_Intensity = new System.Windows.Forms.Label();
            this.CB_Alm_1_A_OP_Enab = new System.Windows.Forms.CheckBox();
            this.Panel_Alm_1_A_OP_Enab = new System.Windows.Forms.Panel();
            this.RB_Alm_1_A_OP_On = new System.Windows.Forms.RadioButton();
            this.RB_Alm_1_A_OP_Off = new System.Windows.Forms.RadioButton();
            this.TabPageAlm2 = new System.Windows.Forms.TabPage();
            this.CB_Alm_2_E_Enab = new System.Windows.Forms.CheckBox();
            this.GB_Alm_2_T = new System.Windows.Forms.GroupBox();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.RB_Alm_2_T_C_Above = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_T_C_Below = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_T_C_Between = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_T_C_Outside = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_T_V_H = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_T_V_D = new System.Windows.Forms.RadioButton();
            this.Panel_Alm_2_T_V_H_Val = new System.Windows.Forms.Panel();
            this.TB_Alm_2_T_V_H_Above = new System.Windows.Forms.TextBox();
            this.TB_Alm_2_T_V_H_Below = new System.Windows.Forms.TextBox();
            this.Panel_Alm_2_T_V_H_Hys = new System.Windows.Forms.Panel();
            this.Track_Alm_2_T_V_H_Value = new System.Windows.Forms.TrackBar();
            this.Lab_Alm_2_T_V_H_Value = new System.Windows.Forms.Label();
            this.Panel_Alm_2_T_V_D_Val = new System.Windows.Forms.Panel();
            this.TB_Alm_2_T_V_D_TopUpper = new System.Windows.Forms.TextBox();
            this.TB_Alm_2_T_V_D_TopLower = new System.Windows.Forms.TextBox();
            this.TB_Alm_2_T_V_D_BottomUpper = new System.Windows.Forms.TextBox();
            this.TB_Alm_2_T_V_D_BottomLower = new System.Windows.Forms.TextBox();
            this.GB_Alm_2_A = new System.Windows.Forms.GroupBox();
            this.CB_Alm_2_A_Mess_Enab = new System.Windows.Forms.CheckBox();
            this.Lab_Alm_2_A_Mess_Text = new System.Windows.Forms.Label();
            this.CB_Alm_2_A_LED_Enab = new System.Windows.Forms.CheckBox();
            this.Panel_Alm_2_A_LED_Flash = new System.Windows.Forms.Panel();
            this.RB_Alm_2_A_LED_Steady = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_Flash = new System.Windows.Forms.RadioButton();
            this.Panel_Alm_2_A_LED_Col = new System.Windows.Forms.Panel();
            this.RB_Alm_2_A_LED_Red = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_Green = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_Blue = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_Yellow = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_Orange = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_LED_White = new System.Windows.Forms.RadioButton();
            this.GB_Alm_2_A_LED_Intensity = new System.Windows.Forms.GroupBox();
            this.Track_Alm_2_A_LED_Intensity = new System.Windows.Forms.TrackBar();
            this.Lab_Alm_2_A_LED_Intensity = new System.Windows.Forms.Label();
            this.CB_Alm_2_A_OP_Enab = new System.Windows.Forms.CheckBox();
            this.Panel_Alm_2_A_OP_Enab = new System.Windows.Forms.Panel();
            this.RB_Alm_2_A_OP_On = new System.Windows.Forms.RadioButton();
            this.RB_Alm_2_A_OP_Off = new System.Windows.Forms.RadioButton();
            this.TabPageAout = new System.Windows.Forms.TabPage();
            this.CB_AO_A_Enab = new System.Windows.Forms.CheckBox();
            this.GB_AO_M = new System.Windows.Forms.GroupBox();
            this.RB_AO_M_4to20 = new System.Windows.Forms.RadioButton();
            this.RB_AO_M_0to20 = new System.Windows.Forms.RadioButton();
            this.GB_AO_R = new System.Windows.Forms.GroupBox();
            this.TB_AO_R_4 = new System.Windows.Forms.TextBox();
            this.TB_AO_R_20 = new System.Windows.Forms.TextBox();
            this.TabPageResponse = new System.Windows.Forms.TabPage();
            this.GroupBox11 = new System.Windows.Forms.GroupBox();
            this.RB_Resp_B_Fast = new System.Windows.Forms.RadioButton();
            this.RB_Resp_B_Medium = new System.Windows.Forms.RadioButton();
            this.RB_Resp_B_Slow = new System.Windows.Forms.RadioButton();
            this.RB_Resp_B_VSlow = new System.Windows.Forms.RadioButton();
            this.GroupBox5 = new System.Windows.Forms.GroupBox();
            this.RB_Resp_D_Fast = new System.Windows.Forms.RadioButton();
            this.RB_Resp_D_Medium = new System.Windows.Forms.RadioButton();
            this.RB_Resp_D_Slow = new System.Windows.Forms.RadioButton();
            this.RB_Resp_D_Vslow = new System.Windows.Forms.RadioButton();
            this.GroupBox7 = new System.Windows.Forms.GroupBox();
            this.RB_Resp_Alm_Fast = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Alm_Medium = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Alm_Slow = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Alm_VSlow = new System.Windows.Forms.RadioButton();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.RB_Resp_Dac_Fast = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Dac_Medium = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Dac_Slow = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Dac_VSlow = new System.Windows.Forms.RadioButton();
            this.GroupBox9 = new System.Windows.Forms.GroupBox();
            this.RB_Resp_Mod_Fast = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Mod_Medium = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Mod_Slow = new System.Windows.Forms.RadioButton();
            this.RB_Resp_Mod_VSlow = new System.Windows.Forms.RadioButton();
            this.GB_Resp_Peak = new System.Windows.Forms.GroupBox();
            this.Track_Resp_Peak = new System.Windows.Forms.TrackBar();
            this.Lab_Resp_Peak = new System.Windows.Forms.Label();
            this.TabPageWarn = new System.Windows.Forms.TabPage();
            this.GroupBox19 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_DispMax = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_DispMax = new System.Windows.Forms.Label();
            this.GroupBox21 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_DispMin = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_DispMin = new System.Windows.Forms.Label();
            this.GroupBox22 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_BarMin = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_BarMin = new System.Windows.Forms.Label();
            this.GroupBox23 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_BarMax = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_BarMax = new System.Windows.Forms.Label();
            this.GroupBox24 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_LinMin = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_LinMin = new System.Windows.Forms.Label();
            this.GroupBox25 = new System.Windows.Forms.GroupBox();
            this.CB_Err_Mess_LinMax = new System.Windows.Forms.CheckBox();
            this.Lab_Err_Mess_LinMax = new System.Windows.Forms.Label();
            this.TabPageModbusRTU = new System.Windows.Forms.TabPage();
            this.GroupBox27 = new System.Windows.Forms.GroupBox();
            this.TB_Mod_Rtu_SlaveID = new System.Windows.Forms.TextBox();
            this.GroupBox28 = new System.Windows.Forms.GroupBox();
            this.LB_Mod_Rtu_BaudRate = new System.Windows.Forms.ListBox();
            this.GroupBox29 = new System.Windows.Forms.GroupBox();
            this.LB_Mod_Rtu_Parity = new System.Windows.Forms.ListBox();
            this.TabPageModbusTcp = new System.Windows.Forms.TabPage();
            this.GroupBox12 = new System.Windows.Forms.GroupBox();
            this.RB_Mod_En_Enable = new System.Windows.Forms.RadioButton();
            this.RB_Mod_En_Disable = new System.Windows.Forms.RadioButton();
            this.GroupBox17 = new System.Windows.Forms.GroupBox();
            this.RB_Mod_Tcp_DHCP_Enable = new System.Windows.Forms.RadioButton();
            this.RB_Mod_Tcp_DHCP_Disable = new System.Windows.Forms.RadioButton();
            this.GroupBox26 = new System.Windows.Forms.GroupBox();
            this.TB_Mod_Tcp_Static_IP_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_IP_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_IP_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_IP_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_SM_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_SM_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_SM_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_SM_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_GW_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_GW_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_GW_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_GW_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS1_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS1_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS1_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS1_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS2_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS2_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS2_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_DNS2_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_Host = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_IF = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_MB_Adr = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Static_MB_Timeout = new System.Windows.Forms.TextBox();
            this.GB_Mod_Tcp_Cur = new System.Windows.Forms.GroupBox();
            this.TB_Mod_Tcp_Cur_IP_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_IP_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_IP_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_IP_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_SM_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_SM_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_SM_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_SM_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_5 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MAC_6 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_GW_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_GW_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_GW_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_GW_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS1_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS1_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS1_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS1_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS2_1 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS2_2 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS2_3 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_DNS2_4 = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_Host = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_IF = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MB_Status = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_MB_Adr = new System.Windows.Forms.TextBox();
            this.TB_Mod_Tcp_Cur_FW = new System.Windows.Forms.TextBox();
            this.TabPageCal = new System.Windows.Forms.TabPage();
            this.CtrlB_Cal_Rom2Ram = new System.Windows.Forms.Button();
            this.CtrlB_Cal_ReadCal = new System.Windows.Forms.Button();
            this.CtrlB_Cal_WriteCal = new System.Windows.Forms.Button();
            this.CtrlB_Cal_Ram2Rom = new System.Windows.Forms.Button();
            this.GroupBox30 = new System.Windows.Forms.GroupBox();
            this.TB_Cal_AC_Ugain = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_Uoffset = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_IgainL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_IoffsetL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_IgainN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_IoffsetN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_PscaleL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_PoffsetL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_QscaleL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_QoffsetL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_PscaleN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_PoffsetN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_QscaleN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_QoffsetN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_SscaleL = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_SscaleN = new System.Windows.Forms.TextBox();
            this.TB_Cal_AC_MMode = new System.Windows.Forms.TextBox();
            this.GroupBox31 = new System.Windows.Forms.GroupBox();
            this.TB_Cal_LC_VC0S = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_VC0O = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_VC1S = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_VC1O = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_VD01S = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_VD01O = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_AC2S = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_AC2O = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_AS3S = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_AS3O = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_WAS = new System.Windows.Forms.TextBox();
            this.TB_Cal_LC_WSS = new System.Windows.Forms.TextBox();
            this.GroupBox32 = new System.Windows.Forms.GroupBox();
            this.TB_Cal_M_VFS = new System.Windows.Forms.TextBox();
            this.TB_Cal_M_DACS = new System.Windows.Forms.TextBox();
            this.TB_Cal_M_DACO = new System.Windows.Forms.TextBox();
            this.TB_Cal_M_SN = new System.Windows.Forms.TextBox();
            this.TabPageFW = new System.Windows.Forms.TabPage();
            this.TB_Mod_FW_Bootloader_Status = new System.Windows.Forms.TextBox();
            this.CB_Mod_FW_Bootloader = new System.Windows.Forms.CheckBox();
            this.MenuStrip1 = new System.Windows.Forms.MenuStrip();
            this.FileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OpenToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.SaveToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.LoadFactoryDefaultsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.ExitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.APMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.LoadToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.SaveToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.AboutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.AboutDorderiaConfiguratorToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.StatusStrip1 = new System.Windows.Forms.StatusStrip();
            this.ToolStripStatusLabel1 = new System.Windows.Forms.ToolStripStatusLabel();
            this.ToolStripStatusLabel2 = new System.Windows.Forms.ToolStripStatusLabel();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.Timer2 = new System.Windows.Forms.Timer(this.components);
            this.SuspendLayout();
            // 
            // MenuStrip1
            // 
            this.MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {this.FileToolStripMenuItem, this.APMToolStripMenuItem, this.AboutToolStripMenuItem});
            this.MenuStrip1.Location = new System.Drawing.Point(0, 0);
            this.MenuStrip1.Name = "MenuStrip1";
            this.MenuStrip1.Size = new System.Drawing.Size(1000, 24);
            // 
            // FileToolStripMenuItem
            // 
            this.FileToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {this.OpenToolStripMenuItem, this.ToolStripSeparator2, this.SaveToolStripMenuItem, this.ToolStripSeparator5, this.LoadFactoryDefaultsToolStripMenuItem, this.ToolStripSeparator3, this.ExitToolStripMenuItem});
            this.FileToolStripMenuItem.Name = "FileToolStripMenuItem";
            this.FileToolStripMenuItem.Text = "&File";
            // 
            // OpenToolStripMenuItem
            // 
            this.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem";
            this.OpenToolStripMenuItem.Text = "&Open Configuration File";
            // 
            // SaveToolStripMenuItem
            // 
            this.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem";
            this.SaveToolStripMenuItem.Text = "&Save Configuration File";
            // 
            // LoadFactoryDefaultsToolStripMenuItem
            // 
            this.LoadFactoryDefaultsToolStripMenuItem.Name = "LoadFactoryDefaultsToolStripMenuItem";
            this.LoadFactoryDefaultsToolStripMenuItem.Text = "&Load Factory Defaults";
            // 
            // ExitToolStripMenuItem
            // 
            this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
            this.ExitToolStripMenuItem.Text = "E&xit";
            // 
            // APMToolStripMenuItem
            // 
            this.APMToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {this.LoadToolStripMenuItem, this.ToolStripSeparator1, this.SaveToolStripMenuItem1});
            this.APMToolStripMenuItem.Name = "APMToolStripMenuItem";
            this.APMToolStripMenuItem.Text = "&APM";
            // 
            // LoadToolStripMenuItem
            // 
            this.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem";
            this.LoadToolStripMenuItem.Text = "&Read  Configuration From APM";
            // 
            // SaveToolStripMenuItem1
            // 
            this.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1";
            this.SaveToolStripMenuItem1.Text = "&Write  Configuration To APM";
            // 
            // AboutToolStripMenuItem
            // 
            this.AboutToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {this.AboutDorderiaConfiguratorToolStripMenuItem1});
            this.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem";
            this.AboutToolStripMenuItem.Text = "Abo&ut";
            // 
            // AboutDorderiaConfiguratorToolStripMenuItem1
            // 
            this.AboutDorderiaConfiguratorToolStripMenuItem1.Name = "AboutDorderiaConfiguratorToolStripMenuItem1";
            this.AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About APM Configurator";
            // 
            // StatusStrip1
            // 
            this.StatusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {this.ToolStripStatusLabel1, this.ToolStripStatusLabel2});
            this.StatusStrip1.Location = new System.Drawing.Point(0, 668);
            this.StatusStrip1.Name = "StatusStrip1";
            this.StatusStrip1.Size = new System.Drawing.Size(1000, 22);
            // 
            // ToolStripStatusLabel1
            // 
            this.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1";
            this.ToolStripStatusLabel1.Text = "APM Status:";
            // 
            // ToolStripStatusLabel2
            // 
            this.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2";
            this.ToolStripStatusLabel2.Text = "Disconnected";
            // 
            // TabControl1
            // 
            this.TabControl1.Controls.Add(this.TabPageDisplay);
            this.TabControl1.Controls.Add(this.TabPageAin);
            this.TabControl1.Controls.Add(this.TabPageScale);
            this.TabControl1.Controls.Add(this.TabPageAlm1);
            this.TabControl1.Controls.Add(this.TabPageAlm2);
            this.TabControl1.Controls.Add(this.TabPageAout);
            this.TabControl1.Controls.Add(this.TabPageResponse);
            this.TabControl1.Controls.Add(this.TabPageWarn);
            this.TabControl1.Controls.Add(this.TabPageModbusRTU);
            this.TabControl1.Controls.Add(this.TabPageModbusTcp);
            this.TabControl1.Controls.Add(this.TabPageCal);
            this.TabControl1.Controls.Add(this.TabPageFW);
            this.TabControl1.Location = new System.Drawing.Point(0, 24);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.SelectedIndex = 0;
            this.TabControl1.Size = new System.Drawing.Size(1000, 644);
            // 
            // TabPageDisplay
            // 
            this.TabPageDisplay.Controls.Add(this.GroupBox3);
            this.TabPageDisplay.Controls.Add(this.GroupBox8);
            this.TabPageDisplay.Controls.Add(this.GroupBox20);
            this.TabPageDisplay.Controls.Add(this.GroupBox10);
            this.TabPageDisplay.Controls.Add(this.GroupBox6);
            this.TabPageDisplay.Controls.Add(this.GroupBox1);
            this.TabPageDisplay.Controls.Add(this.CB_Disp_Rounding);
            this.TabPageDisplay.Controls.Add(this.CB_Disp_TestMode);
            this.TabPageDisplay.Name = "TabPageDisplay";
            this.TabPageDisplay.Text = "Display";
            // 
            // GroupBox3
            // 
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_Red);
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_Green);
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_Blue);
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_Yellow);
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_Orange);
            this.GroupBox3.Controls.Add(this.RB_Disp_DC_LED_White);
            this.GroupBox3.Location = new System.Drawing.Point(6, 6);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(78, 174);
            this.GroupBox3.Text = "Colour";
            // 
            // RB_Disp_DC_LED_Red
            // 
            this.RB_Disp_DC_LED_Red.Location = new System.Drawing.Point(6, 18);
            this.RB_Disp_DC_LED_Red.Name = "RB_Disp_DC_LED_Red";
            this.RB_Disp_DC_LED_Red.AutoSize = true;
            this.RB_Disp_DC_LED_Red.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_DC_LED_Red.Text = "Red";
            // 
            // RB_Disp_DC_LED_Green
            // 
            this.RB_Disp_DC_LED_Green.Location = new System.Drawing.Point(6, 44);
            this.RB_Disp_DC_LED_Green.Name = "RB_Disp_DC_LED_Green";
            this.RB_Disp_DC_LED_Green.AutoSize = true;
            this.RB_Disp_DC_LED_Green.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_DC_LED_Green.Text = "Green";
            // 
            // RB_Disp_DC_LED_Blue
            // 
            this.RB_Disp_DC_LED_Blue.Location = new System.Drawing.Point(6, 70);
            this.RB_Disp_DC_LED_Blue.Name = "RB_Disp_DC_LED_Blue";
            this.RB_Disp_DC_LED_Blue.AutoSize = true;
            this.RB_Disp_DC_LED_Blue.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_DC_LED_Blue.Text = "Blue";
            // 
            // RB_Disp_DC_LED_Yellow
            // 
            this.RB_Disp_DC_LED_Yellow.Location = new System.Drawing.Point(6, 96);
            this.RB_Disp_DC_LED_Yellow.Name = "RB_Disp_DC_LED_Yellow";
            this.RB_Disp_DC_LED_Yellow.AutoSize = true;
            this.RB_Disp_DC_LED_Yellow.Size = new System.Drawing.Size(66, 20);
            this.RB_Disp_DC_LED_Yellow.Text = "Yellow";
            // 
            // RB_Disp_DC_LED_Orange
            // 
            this.RB_Disp_DC_LED_Orange.Location = new System.Drawing.Point(6, 122);
            this.RB_Disp_DC_LED_Orange.Name = "RB_Disp_DC_LED_Orange";
            this.RB_Disp_DC_LED_Orange.AutoSize = true;
            this.RB_Disp_DC_LED_Orange.Size = new System.Drawing.Size(66, 20);
            this.RB_Disp_DC_LED_Orange.Text = "Orange";
            // 
            // RB_Disp_DC_LED_White
            // 
            this.RB_Disp_DC_LED_White.Location = new System.Drawing.Point(6, 148);
            this.RB_Disp_DC_LED_White.Name = "RB_Disp_DC_LED_White";
            this.RB_Disp_DC_LED_White.AutoSize = true;
            this.RB_Disp_DC_LED_White.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_DC_LED_White.Text = "White";
            // 
            // GroupBox8
            // 
            this.GroupBox8.Controls.Add(this.Track_Disp_LED_Intensity);
            this.GroupBox8.Controls.Add(this.Lab_Disp_LED_Intensity);
            this.GroupBox8.Location = new System.Drawing.Point(6, 186);
            this.GroupBox8.Name = "GroupBox8";
            this.GroupBox8.Size = new System.Drawing.Size(298, 69);
            this.GroupBox8.Text = "Intensity";
            // 
            // Track_Disp_LED_Intensity
            // 
            this.Track_Disp_LED_Intensity.Location = new System.Drawing.Point(6, 18);
            this.Track_Disp_LED_Intensity.Name = "Track_Disp_LED_Intensity";
            this.Track_Disp_LED_Intensity.Size = new System.Drawing.Size(180, 45);
            this.Track_Disp_LED_Intensity.Maximum = 100;
            // 
            // Lab_Disp_LED_Intensity
            // 
            this.Lab_Disp_LED_Intensity.Location = new System.Drawing.Point(192, 18);
            this.Lab_Disp_LED_Intensity.Name = "Lab_Disp_LED_Intensity";
            this.Lab_Disp_LED_Intensity.AutoSize = true;
            this.Lab_Disp_LED_Intensity.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox20
            // 
            this.GroupBox20.Controls.Add(this.RB_Disp_LDP_0);
            this.GroupBox20.Controls.Add(this.RB_Disp_LDP_1);
            this.GroupBox20.Controls.Add(this.RB_Disp_LDP_2);
            this.GroupBox20.Controls.Add(this.RB_Disp_LDP_3);
            this.GroupBox20.Location = new System.Drawing.Point(6, 261);
            this.GroupBox20.Name = "GroupBox20";
            this.GroupBox20.Size = new System.Drawing.Size(270, 44);
            this.GroupBox20.Text = "Decimal point";
            // 
            // RB_Disp_LDP_0
            // 
            this.RB_Disp_LDP_0.Location = new System.Drawing.Point(6, 18);
            this.RB_Disp_LDP_0.Name = "RB_Disp_LDP_0";
            this.RB_Disp_LDP_0.AutoSize = true;
            this.RB_Disp_LDP_0.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_LDP_0.Text = "0";
            // 
            // RB_Disp_LDP_1
            // 
            this.RB_Disp_LDP_1.Location = new System.Drawing.Point(72, 18);
            this.RB_Disp_LDP_1.Name = "RB_Disp_LDP_1";
            this.RB_Disp_LDP_1.AutoSize = true;
            this.RB_Disp_LDP_1.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_LDP_1.Text = "1";
            // 
            // RB_Disp_LDP_2
            // 
            this.RB_Disp_LDP_2.Location = new System.Drawing.Point(138, 18);
            this.RB_Disp_LDP_2.Name = "RB_Disp_LDP_2";
            this.RB_Disp_LDP_2.AutoSize = true;
            this.RB_Disp_LDP_2.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_LDP_2.Text = "2";
            // 
            // RB_Disp_LDP_3
            // 
            this.RB_Disp_LDP_3.Location = new System.Drawing.Point(204, 18);
            this.RB_Disp_LDP_3.Name = "RB_Disp_LDP_3";
            this.RB_Disp_LDP_3.AutoSize = true;
            this.RB_Disp_LDP_3.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_LDP_3.Text = "3";
            // 
            // GroupBox10
            // 
            this.GroupBox10.Controls.Add(this.RB_Disp_Cal_None);
            this.GroupBox10.Controls.Add(this.RB_Disp_Cal_1);
            this.GroupBox10.Controls.Add(this.RB_Disp_Cal_2);
            this.GroupBox10.Controls.Add(this.RB_Disp_Cal_5);
            this.GroupBox10.Location = new System.Drawing.Point(6, 311);
            this.GroupBox10.Name = "GroupBox10";
            this.GroupBox10.Size = new System.Drawing.Size(270, 44);
            this.GroupBox10.Text = "Calibration";
            // 
            // RB_Disp_Cal_None
            // 
            this.RB_Disp_Cal_None.Location = new System.Drawing.Point(6, 18);
            this.RB_Disp_Cal_None.Name = "RB_Disp_Cal_None";
            this.RB_Disp_Cal_None.AutoSize = true;
            this.RB_Disp_Cal_None.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_Cal_None.Text = "None";
            // 
            // RB_Disp_Cal_1
            // 
            this.RB_Disp_Cal_1.Location = new System.Drawing.Point(72, 18);
            this.RB_Disp_Cal_1.Name = "RB_Disp_Cal_1";
            this.RB_Disp_Cal_1.AutoSize = true;
            this.RB_Disp_Cal_1.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_Cal_1.Text = "1";
            // 
            // RB_Disp_Cal_2
            // 
            this.RB_Disp_Cal_2.Location = new System.Drawing.Point(138, 18);
            this.RB_Disp_Cal_2.Name = "RB_Disp_Cal_2";
            this.RB_Disp_Cal_2.AutoSize = true;
            this.RB_Disp_Cal_2.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_Cal_2.Text = "2";
            // 
            // RB_Disp_Cal_5
            // 
            this.RB_Disp_Cal_5.Location = new System.Drawing.Point(204, 18);
            this.RB_Disp_Cal_5.Name = "RB_Disp_Cal_5";
            this.RB_Disp_Cal_5.AutoSize = true;
            this.RB_Disp_Cal_5.Size = new System.Drawing.Size(60, 20);
            this.RB_Disp_Cal_5.Text = "5";
            // 
            // GroupBox6
            // 
            this.GroupBox6.Controls.Add(this.Lab_Disp_Def_Mess_Edit);
            this.GroupBox6.Location = new System.Drawing.Point(6, 361);
            this.GroupBox6.Name = "GroupBox6";
            this.GroupBox6.Size = new System.Drawing.Size(112, 44);
            this.GroupBox6.Text = "Default message";
            // 
            // Lab_Disp_Def_Mess_Edit
            // 
            this.Lab_Disp_Def_Mess_Edit.Location = new System.Drawing.Point(6, 18);
            this.Lab_Disp_Def_Mess_Edit.Name = "Lab_Disp_Def_Mess_Edit";
            this.Lab_Disp_Def_Mess_Edit.AutoSize = true;
            this.Lab_Disp_Def_Mess_Edit.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Percent);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Centre);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Mirror);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_BarSwop);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Peak_Bar);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Peak_Digit);
            this.GroupBox1.Controls.Add(this.CB_Disp_BGS_Peak_Hold);
            this.GroupBox1.Controls.Add(this.TB_Disp_BGS_Disp_Max);
            this.GroupBox1.Controls.Add(this.TB_Disp_BGS_Disp_Min);
            this.GroupBox1.Controls.Add(this.Lab_Disp_BGS_BGST_1);
            this.GroupBox1.Controls.Add(this.Lab_Disp_BGS_BGST_2);
            this.GroupBox1.Controls.Add(this.Lab_Disp_BGS_BGST_3);
            this.GroupBox1.Controls.Add(this.Lab_Disp_BGS_BGST_4);
            this.GroupBox1.Controls.Add(this.Lab_Disp_BGS_BGST_5);
            this.GroupBox1.Location = new System.Drawing.Point(6, 411);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(536, 122);
            this.GroupBox1.Text = "Bargraph";
            // 
            // CB_Disp_BGS_Percent
            // 
            this.CB_Disp_BGS_Percent.Location = new System.Drawing.Point(6, 18);
            this.CB_Disp_BGS_Percent.Name = "CB_Disp_BGS_Percent";
            this.CB_Disp_BGS_Percent.AutoSize = true;
            this.CB_Disp_BGS_Percent.Size = new System.Drawing.Size(73, 20);
            this.CB_Disp_BGS_Percent.Text = "Percent";
            // 
            // CB_Disp_BGS_Centre
            // 
            this.CB_Disp_BGS_Centre.Location = new System.Drawing.Point(85, 18);
            this.CB_Disp_BGS_Centre.Name = "CB_Disp_BGS_Centre";
            this.CB_Disp_BGS_Centre.AutoSize = true;
            this.CB_Disp_BGS_Centre.Size = new System.Drawing.Size(66, 20);
            this.CB_Disp_BGS_Centre.Text = "Centre";
            // 
            // CB_Disp_BGS_Mirror
            // 
            this.CB_Disp_BGS_Mirror.Location = new System.Drawing.Point(157, 18);
            this.CB_Disp_BGS_Mirror.Name = "CB_Disp_BGS_Mirror";
            this.CB_Disp_BGS_Mirror.AutoSize = true;
            this.CB_Disp_BGS_Mirror.Size = new System.Drawing.Size(66, 20);
            this.CB_Disp_BGS_Mirror.Text = "Mirror";
            // 
            // CB_Disp_BGS_BarSwop
            // 
            this.CB_Disp_BGS_BarSwop.Location = new System.Drawing.Point(229, 18);
            this.CB_Disp_BGS_BarSwop.Name = "CB_Disp_BGS_BarSwop";
            this.CB_Disp_BGS_BarSwop.AutoSize = true;
            this.CB_Disp_BGS_BarSwop.Size = new System.Drawing.Size(60, 20);
            this.CB_Disp_BGS_BarSwop.Text = "Swap";
            // 
            // CB_Disp_BGS_Peak_Bar
            // 
            this.CB_Disp_BGS_Peak_Bar.Location = new System.Drawing.Point(6, 44);
            this.CB_Disp_BGS_Peak_Bar.Name = "CB_Disp_BGS_Peak_Bar";
            this.CB_Disp_BGS_Peak_Bar.AutoSize = true;
            this.CB_Disp_BGS_Peak_Bar.Size = new System.Drawing.Size(80, 20);
            this.CB_Disp_BGS_Peak_Bar.Text = "Peak bar";
            // 
            // CB_Disp_BGS_Peak_Digit
            // 
            this.CB_Disp_BGS_Peak_Digit.Location = new System.Drawing.Point(92, 44);
            this.CB_Disp_BGS_Peak_Digit.Name = "CB_Disp_BGS_Peak_Digit";
            this.CB_Disp_BGS_Peak_Digit.AutoSize = true;
            this.CB_Disp_BGS_Peak_Digit.Size = new System.Drawing.Size(94, 20);
            this.CB_Disp_BGS_Peak_Digit.Text = "Peak digit";
            // 
            // CB_Disp_BGS_Peak_Hold
            // 
            this.CB_Disp_BGS_Peak_Hold.Location = new System.Drawing.Point(192, 44);
            this.CB_Disp_BGS_Peak_Hold.Name = "CB_Disp_BGS_Peak_Hold";
            this.CB_Disp_BGS_Peak_Hold.AutoSize = true;
            this.CB_Disp_BGS_Peak_Hold.Size = new System.Drawing.Size(87, 20);
            this.CB_Disp_BGS_Peak_Hold.Text = "Peak hold";
            // 
            // TB_Disp_BGS_Disp_Max
            // 
            this.TB_Disp_BGS_Disp_Max.Location = new System.Drawing.Point(6, 70);
            this.TB_Disp_BGS_Disp_Max.Name = "TB_Disp_BGS_Disp_Max";
            this.TB_Disp_BGS_Disp_Max.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Disp_BGS_Disp_Min
            // 
            this.TB_Disp_BGS_Disp_Min.Location = new System.Drawing.Point(102, 70);
            this.TB_Disp_BGS_Disp_Min.Name = "TB_Disp_BGS_Disp_Min";
            this.TB_Disp_BGS_Disp_Min.Size = new System.Drawing.Size(90, 20);
            // 
            // Lab_Disp_BGS_BGST_1
            // 
            this.Lab_Disp_BGS_BGST_1.Location = new System.Drawing.Point(6, 96);
            this.Lab_Disp_BGS_BGST_1.Name = "Lab_Disp_BGS_BGST_1";
            this.Lab_Disp_BGS_BGST_1.AutoSize = true;
            this.Lab_Disp_BGS_BGST_1.Size = new System.Drawing.Size(100, 20);
            this.Lab_Disp_BGS_BGST_1.Text = "  200";
            // 
            // Lab_Disp_BGS_BGST_2
            // 
            this.Lab_Disp_BGS_BGST_2.Location = new System.Drawing.Point(112, 96);
            this.Lab_Disp_BGS_BGST_2.Name = "Lab_Disp_BGS_BGST_2";
            this.Lab_Disp_BGS_BGST_2.AutoSize = true;
            this.Lab_Disp_BGS_BGST_2.Size = new System.Drawing.Size(100, 20);
            this.Lab_Disp_BGS_BGST_2.Text = " 150";
            // 
            // Lab_Disp_BGS_BGST_3
            // 
            this.Lab_Disp_BGS_BGST_3.Location = new System.Drawing.Point(218, 96);
            this.Lab_Disp_BGS_BGST_3.Name = "Lab_Disp_BGS_BGST_3";
            this.Lab_Disp_BGS_BGST_3.AutoSize = true;
            this.Lab_Disp_BGS_BGST_3.Size = new System.Drawing.Size(100, 20);
            this.Lab_Disp_BGS_BGST_3.Text = " 100";
            // 
            // Lab_Disp_BGS_BGST_4
            // 
            this.Lab_Disp_BGS_BGST_4.Location = new System.Drawing.Point(324, 96);
            this.Lab_Disp_BGS_BGST_4.Name = "Lab_Disp_BGS_BGST_4";
            this.Lab_Disp_BGS_BGST_4.AutoSize = true;
            this.Lab_Disp_BGS_BGST_4.Size = new System.Drawing.Size(100, 20);
            this.Lab_Disp_BGS_BGST_4.Text = "  50";
            // 
            // Lab_Disp_BGS_BGST_5
            // 
            this.Lab_Disp_BGS_BGST_5.Location = new System.Drawing.Point(430, 96);
            this.Lab_Disp_BGS_BGST_5.Name = "Lab_Disp_BGS_BGST_5";
            this.Lab_Disp_BGS_BGST_5.AutoSize = true;
            this.Lab_Disp_BGS_BGST_5.Size = new System.Drawing.Size(100, 20);
            this.Lab_Disp_BGS_BGST_5.Text = "    0";
            // 
            // CB_Disp_Rounding
            // 
            this.CB_Disp_Rounding.Location = new System.Drawing.Point(6, 539);
            this.CB_Disp_Rounding.Name = "CB_Disp_Rounding";
            this.CB_Disp_Rounding.AutoSize = true;
            this.CB_Disp_Rounding.Size = new System.Drawing.Size(80, 20);
            this.CB_Disp_Rounding.Text = "Rounding";
            // 
            // CB_Disp_TestMode
            // 
            this.CB_Disp_TestMode.Location = new System.Drawing.Point(92, 539);
            this.CB_Disp_TestMode.Name = "CB_Disp_TestMode";
            this.CB_Disp_TestMode.AutoSize = true;
            this.CB_Disp_TestMode.Size = new System.Drawing.Size(87, 20);
            this.CB_Disp_TestMode.Text = "Test mode";
            // 
            // TabPageAin
            // 
            this.TabPageAin.Controls.Add(this.GroupBox2);
            this.TabPageAin.Controls.Add(this.GroupBox14);
            this.TabPageAin.Name = "TabPageAin";
            this.TabPageAin.Text = "Input";
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_V);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_C_CT);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_C_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_AP_CT);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_AP_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_RP_CT);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_RP_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_ApP_CT);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_ApP_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_Pf_CT);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_AC_Pf_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_DC_V_D);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_DC_C_Dir);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_DC_C_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_DC_P_Dir);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_DC_P_Shunt);
            this.GroupBox2.Controls.Add(this.RB_AI_IS_Freq);
            this.GroupBox2.Location = new System.Drawing.Point(6, 6);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(190, 460);
            this.GroupBox2.Text = "Input";
            // 
            // RB_AI_IS_AC_V
            // 
            this.RB_AI_IS_AC_V.Location = new System.Drawing.Point(6, 18);
            this.RB_AI_IS_AC_V.Name = "RB_AI_IS_AC_V";
            this.RB_AI_IS_AC_V.AutoSize = true;
            this.RB_AI_IS_AC_V.Size = new System.Drawing.Size(94, 20);
            this.RB_AI_IS_AC_V.Text = "AC voltage";
            // 
            // RB_AI_IS_AC_C_CT
            // 
            this.RB_AI_IS_AC_C_CT.Location = new System.Drawing.Point(6, 44);
            this.RB_AI_IS_AC_C_CT.Name = "RB_AI_IS_AC_C_CT";
            this.RB_AI_IS_AC_C_CT.AutoSize = true;
            this.RB_AI_IS_AC_C_CT.Size = new System.Drawing.Size(129, 20);
            this.RB_AI_IS_AC_C_CT.Text = "AC current (CT)";
            // 
            // RB_AI_IS_AC_C_Shunt
            // 
            this.RB_AI_IS_AC_C_Shunt.Location = new System.Drawing.Point(6, 70);
            this.RB_AI_IS_AC_C_Shunt.Name = "RB_AI_IS_AC_C_Shunt";
            this.RB_AI_IS_AC_C_Shunt.AutoSize = true;
            this.RB_AI_IS_AC_C_Shunt.Size = new System.Drawing.Size(150, 20);
            this.RB_AI_IS_AC_C_Shunt.Text = "AC current (shunt)";
            // 
            // RB_AI_IS_AC_AP_CT
            // 
            this.RB_AI_IS_AC_AP_CT.Location = new System.Drawing.Point(6, 96);
            this.RB_AI_IS_AC_AP_CT.Name = "RB_AI_IS_AC_AP_CT";
            this.RB_AI_IS_AC_AP_CT.AutoSize = true;
            this.RB_AI_IS_AC_AP_CT.Size = new System.Drawing.Size(143, 20);
            this.RB_AI_IS_AC_AP_CT.Text = "Active power (CT)";
            // 
            // RB_AI_IS_AC_AP_Shunt
            // 
            this.RB_AI_IS_AC_AP_Shunt.Location = new System.Drawing.Point(6, 122);
            this.RB_AI_IS_AC_AP_Shunt.Name = "RB_AI_IS_AC_AP_Shunt";
            this.RB_AI_IS_AC_AP_Shunt.AutoSize = true;
            this.RB_AI_IS_AC_AP_Shunt.Size = new System.Drawing.Size(164, 20);
            this.RB_AI_IS_AC_AP_Shunt.Text = "Active power (shunt)";
            // 
            // RB_AI_IS_AC_RP_CT
            // 
            this.RB_AI_IS_AC_RP_CT.Location = new System.Drawing.Point(6, 148);
            this.RB_AI_IS_AC_RP_CT.Name = "RB_AI_IS_AC_RP_CT";
            this.RB_AI_IS_AC_RP_CT.AutoSize = true;
            this.RB_AI_IS_AC_RP_CT.Size = new System.Drawing.Size(157, 20);
            this.RB_AI_IS_AC_RP_CT.Text = "Reactive power (CT)";
            // 
            // RB_AI_IS_AC_RP_Shunt
            // 
            this.RB_AI_IS_AC_RP_Shunt.Location = new System.Drawing.Point(6, 174);
            this.RB_AI_IS_AC_RP_Shunt.Name = "RB_AI_IS_AC_RP_Shunt";
            this.RB_AI_IS_AC_RP_Shunt.AutoSize = true;
            this.RB_AI_IS_AC_RP_Shunt.Size = new System.Drawing.Size(178, 20);
            this.RB_AI_IS_AC_RP_Shunt.Text = "Reactive power (shunt)";
            // 
            // RB_AI_IS_AC_ApP_CT
            // 
            this.RB_AI_IS_AC_ApP_CT.Location = new System.Drawing.Point(6, 200);
            this.RB_AI_IS_AC_ApP_CT.Name = "RB_AI_IS_AC_ApP_CT";
            this.RB_AI_IS_AC_ApP_CT.AutoSize = true;
            this.RB_AI_IS_AC_ApP_CT.Size = new System.Drawing.Size(157, 20);
            this.RB_AI_IS_AC_ApP_CT.Text = "Apparent power (CT)";
            // 
            // RB_AI_IS_AC_ApP_Shunt
            // 
            this.RB_AI_IS_AC_ApP_Shunt.Location = new System.Drawing.Point(6, 226);
            this.RB_AI_IS_AC_ApP_Shunt.Name = "RB_AI_IS_AC_ApP_Shunt";
            this.RB_AI_IS_AC_ApP_Shunt.AutoSize = true;
            this.RB_AI_IS_AC_ApP_Shunt.Size = new System.Drawing.Size(178, 20);
            this.RB_AI_IS_AC_ApP_Shunt.Text = "Apparent power (shunt)";
            // 
            // RB_AI_IS_AC_Pf_CT
            // 
            this.RB_AI_IS_AC_Pf_CT.Location = new System.Drawing.Point(6, 252);
            this.RB_AI_IS_AC_Pf_CT.Name = "RB_AI_IS_AC_Pf_CT";
            this.RB_AI_IS_AC_Pf_CT.AutoSize = true;
            this.RB_AI_IS_AC_Pf_CT.Size = new System.Drawing.Size(143, 20);
            this.RB_AI_IS_AC_Pf_CT.Text = "Power factor (CT)";
            // 
            // RB_AI_IS_AC_Pf_Shunt
            // 
            this.RB_AI_IS_AC_Pf_Shunt.Location = new System.Drawing.Point(6, 278);
            this.RB_AI_IS_AC_Pf_Shunt.Name = "RB_AI_IS_AC_Pf_Shunt";
            this.RB_AI_IS_AC_Pf_Shunt.AutoSize = true;
            this.RB_AI_IS_AC_Pf_Shunt.Size = new System.Drawing.Size(164, 20);
            this.RB_AI_IS_AC_Pf_Shunt.Text = "Power factor (shunt)";
            // 
            // RB_AI_IS_DC_V_D
            // 
            this.RB_AI_IS_DC_V_D.Location = new System.Drawing.Point(6, 304);
            this.RB_AI_IS_DC_V_D.Name = "RB_AI_IS_DC_V_D";
            this.RB_AI_IS_DC_V_D.AutoSize = true;
            this.RB_AI_IS_DC_V_D.Size = new System.Drawing.Size(94, 20);
            this.RB_AI_IS_DC_V_D.Text = "DC voltage";
            // 
            // RB_AI_IS_DC_C_Dir
            // 
            this.RB_AI_IS_DC_C_Dir.Location = new System.Drawing.Point(6, 330);
            this.RB_AI_IS_DC_C_Dir.Name = "RB_AI_IS_DC_C_Dir";
            this.RB_AI_IS_DC_C_Dir.AutoSize = true;
            this.RB_AI_IS_DC_C_Dir.Size = new System.Drawing.Size(157, 20);
            this.RB_AI_IS_DC_C_Dir.Text = "DC current (direct)";
            // 
            // RB_AI_IS_DC_C_Shunt
            // 
            this.RB_AI_IS_DC_C_Shunt.Location = new System.Drawing.Point(6, 356);
            this.RB_AI_IS_DC_C_Shunt.Name = "RB_AI_IS_DC_C_Shunt";
            this.RB_AI_IS_DC_C_Shunt.AutoSize = true;
            this.RB_AI_IS_DC_C_Shunt.Size = new System.Drawing.Size(150, 20);
            this.RB_AI_IS_DC_C_Shunt.Text = "DC current (shunt)";
            // 
            // RB_AI_IS_DC_P_Dir
            // 
            this.RB_AI_IS_DC_P_Dir.Location = new System.Drawing.Point(6, 382);
            this.RB_AI_IS_DC_P_Dir.Name = "RB_AI_IS_DC_P_Dir";
            this.RB_AI_IS_DC_P_Dir.AutoSize = true;
            this.RB_AI_IS_DC_P_Dir.Size = new System.Drawing.Size(143, 20);
            this.RB_AI_IS_DC_P_Dir.Text = "DC power (direct)";
            // 
            // RB_AI_IS_DC_P_Shunt
            // 
            this.RB_AI_IS_DC_P_Shunt.Location = new System.Drawing.Point(6, 408);
            this.RB_AI_IS_DC_P_Shunt.Name = "RB_AI_IS_DC_P_Shunt";
            this.RB_AI_IS_DC_P_Shunt.AutoSize = true;
            this.RB_AI_IS_DC_P_Shunt.Size = new System.Drawing.Size(136, 20);
            this.RB_AI_IS_DC_P_Shunt.Text = "DC power (shunt)";
            // 
            // RB_AI_IS_Freq
            // 
            this.RB_AI_IS_Freq.Location = new System.Drawing.Point(6, 434);
            this.RB_AI_IS_Freq.Name = "RB_AI_IS_Freq";
            this.RB_AI_IS_Freq.AutoSize = true;
            this.RB_AI_IS_Freq.Size = new System.Drawing.Size(87, 20);
            this.RB_AI_IS_Freq.Text = "Frequency";
            // 
            // GroupBox14
            // 
            this.GroupBox14.Controls.Add(this.TB_AI_IC_PCTCR);
            this.GroupBox14.Controls.Add(this.TB_AI_IC_SCTCR);
            this.GroupBox14.Controls.Add(this.TB_AI_IC_SVR);
            this.GroupBox14.Controls.Add(this.TB_AI_IC_SCR);
            this.GroupBox14.Controls.Add(this.TB_AI_IC_SR);
            this.GroupBox14.Location = new System.Drawing.Point(204, 6);
            this.GroupBox14.Name = "GroupBox14";
            this.GroupBox14.Size = new System.Drawing.Size(102, 148);
            this.GroupBox14.Text = "Ratios";
            // 
            // TB_AI_IC_PCTCR
            // 
            this.TB_AI_IC_PCTCR.Location = new System.Drawing.Point(6, 18);
            this.TB_AI_IC_PCTCR.Name = "TB_AI_IC_PCTCR";
            this.TB_AI_IC_PCTCR.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_AI_IC_SCTCR
            // 
            this.TB_AI_IC_SCTCR.Location = new System.Drawing.Point(6, 44);
            this.TB_AI_IC_SCTCR.Name = "TB_AI_IC_SCTCR";
            this.TB_AI_IC_SCTCR.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_AI_IC_SVR
            // 
            this.TB_AI_IC_SVR.Location = new System.Drawing.Point(6, 70);
            this.TB_AI_IC_SVR.Name = "TB_AI_IC_SVR";
            this.TB_AI_IC_SVR.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_AI_IC_SCR
            // 
            this.TB_AI_IC_SCR.Location = new System.Drawing.Point(6, 96);
            this.TB_AI_IC_SCR.Name = "TB_AI_IC_SCR";
            this.TB_AI_IC_SCR.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_AI_IC_SR
            // 
            this.TB_AI_IC_SR.Location = new System.Drawing.Point(6, 122);
            this.TB_AI_IC_SR.Name = "TB_AI_IC_SR";
            this.TB_AI_IC_SR.Size = new System.Drawing.Size(90, 20);
            // 
            // TabPageScale
            // 
            this.TabPageScale.Controls.Add(this.Panel2);
            this.TabPageScale.Controls.Add(this.Panel_Scale_SO);
            this.TabPageScale.Controls.Add(this.Track_Scale_NoDataPnts);
            this.TabPageScale.Controls.Add(this.Panel5);
            this.TabPageScale.Controls.Add(this.Panel_Scale_Lin);
            this.TabPageScale.Name = "TabPageScale";
            this.TabPageScale.Text = "Scale";
            // 
            // Panel2
            // 
            this.Panel2.Controls.Add(this.RB_Scale_None);
            this.Panel2.Controls.Add(this.RB_Scale_SO);
            this.Panel2.Controls.Add(this.RB_Scale_Lin);
            this.Panel2.Location = new System.Drawing.Point(6, 6);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(335, 29);
            // 
            // RB_Scale_None
            // 
            this.RB_Scale_None.Location = new System.Drawing.Point(6, 3);
            this.RB_Scale_None.Name = "RB_Scale_None";
            this.RB_Scale_None.AutoSize = true;
            this.RB_Scale_None.Size = new System.Drawing.Size(60, 20);
            this.RB_Scale_None.Text = "None";
            // 
            // RB_Scale_SO
            // 
            this.RB_Scale_SO.Location = new System.Drawing.Point(72, 3);
            this.RB_Scale_SO.Name = "RB_Scale_SO";
            this.RB_Scale_SO.AutoSize = true;
            this.RB_Scale_SO.Size = new System.Drawing.Size(136, 20);
            this.RB_Scale_SO.Text = "Scale and offset";
            // 
            // RB_Scale_Lin
            // 
            this.RB_Scale_Lin.Location = new System.Drawing.Point(214, 3);
            this.RB_Scale_Lin.Name = "RB_Scale_Lin";
            this.RB_Scale_Lin.AutoSize = true;
            this.RB_Scale_Lin.Size = new System.Drawing.Size(115, 20);
            this.RB_Scale_Lin.Text = "Linearisation";
            // 
            // Panel_Scale_SO
            // 
            this.Panel_Scale_SO.Controls.Add(this.TB_Scale_SO_Scale);
            this.Panel_Scale_SO.Controls.Add(this.TB_Scale_SO_Offset);
            this.Panel_Scale_SO.Location = new System.Drawing.Point(6, 41);
            this.Panel_Scale_SO.Name = "Panel_Scale_SO";
            this.Panel_Scale_SO.Size = new System.Drawing.Size(198, 29);
            // 
            // TB_Scale_SO_Scale
            // 
            this.TB_Scale_SO_Scale.Location = new System.Drawing.Point(6, 3);
            this.TB_Scale_SO_Scale.Name = "TB_Scale_SO_Scale";
            this.TB_Scale_SO_Scale.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Scale_SO_Offset
            // 
            this.TB_Scale_SO_Offset.Location = new System.Drawing.Point(102, 3);
            this.TB_Scale_SO_Offset.Name = "TB_Scale_SO_Offset";
            this.TB_Scale_SO_Offset.Size = new System.Drawing.Size(90, 20);
            // 
            // Track_Scale_NoDataPnts
            // 
            this.Track_Scale_NoDataPnts.Location = new System.Drawing.Point(6, 76);
            this.Track_Scale_NoDataPnts.Name = "Track_Scale_NoDataPnts";
            this.Track_Scale_NoDataPnts.Size = new System.Drawing.Size(180, 45);
            this.Track_Scale_NoDataPnts.Minimum = 2;
            this.Track_Scale_NoDataPnts.Maximum = 20;
            this.Track_Scale_NoDataPnts.Value = 20;
            // 
            // Panel5
            // 
            this.Panel5.Location = new System.Drawing.Point(6, 127);
            this.Panel5.Name = "Panel5";
            this.Panel5.Size = new System.Drawing.Size(300, 200);
            this.Panel5.BackColor = System.Drawing.Color.White;
            this.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            // 
            // Panel_Scale_Lin
            // 
            this.Panel_Scale_Lin.Controls.Add(this.Label74);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_0);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_0);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_0);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_1);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_1);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_1);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_2);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_2);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_2);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_3);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_3);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_3);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_4);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_4);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_4);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_5);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_5);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_5);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_6);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_6);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_6);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_7);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_7);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_7);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_8);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_8);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_8);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_9);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_9);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_9);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_10);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_10);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_10);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_11);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_11);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_11);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_12);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_12);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_12);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_13);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_13);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_13);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_14);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_14);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_14);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_15);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_15);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_15);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_16);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_16);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_16);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_17);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_17);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_17);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_18);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_18);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_18);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Lab_19);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_In_19);
            this.Panel_Scale_Lin.Controls.Add(this.Lin_Out_19);
            this.Panel_Scale_Lin.Location = new System.Drawing.Point(349, 6);
            this.Panel_Scale_Lin.Name = "Panel_Scale_Lin";
            this.Panel_Scale_Lin.Size = new System.Drawing.Size(224, 549);
            // 
            // Label74
            // 
            this.Label74.Location = new System.Drawing.Point(6, 3);
            this.Label74.Name = "Label74";
            this.Label74.AutoSize = true;
            this.Label74.Size = new System.Drawing.Size(100, 20);
            this.Label74.ForeColor = System.Drawing.Color.Red;
            this.Label74.Text = "WARNING";
            this.Label74.Visible = false;
            // 
            // Lin_Lab_0
            // 
            this.Lin_Lab_0.Location = new System.Drawing.Point(6, 29);
            this.Lin_Lab_0.Name = "Lin_Lab_0";
            this.Lin_Lab_0.AutoSize = true;
            this.Lin_Lab_0.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_0.Text = "1";
            // 
            // Lin_In_0
            // 
            this.Lin_In_0.Location = new System.Drawing.Point(52, 29);
            this.Lin_In_0.Name = "Lin_In_0";
            this.Lin_In_0.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_0
            // 
            this.Lin_Out_0.Location = new System.Drawing.Point(138, 29);
            this.Lin_Out_0.Name = "Lin_Out_0";
            this.Lin_Out_0.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_1
            // 
            this.Lin_Lab_1.Location = new System.Drawing.Point(6, 55);
            this.Lin_Lab_1.Name = "Lin_Lab_1";
            this.Lin_Lab_1.AutoSize = true;
            this.Lin_Lab_1.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_1.Text = "2";
            // 
            // Lin_In_1
            // 
            this.Lin_In_1.Location = new System.Drawing.Point(52, 55);
            this.Lin_In_1.Name = "Lin_In_1";
            this.Lin_In_1.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_1
            // 
            this.Lin_Out_1.Location = new System.Drawing.Point(138, 55);
            this.Lin_Out_1.Name = "Lin_Out_1";
            this.Lin_Out_1.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_2
            // 
            this.Lin_Lab_2.Location = new System.Drawing.Point(6, 81);
            this.Lin_Lab_2.Name = "Lin_Lab_2";
            this.Lin_Lab_2.AutoSize = true;
            this.Lin_Lab_2.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_2.Text = "3";
            // 
            // Lin_In_2
            // 
            this.Lin_In_2.Location = new System.Drawing.Point(52, 81);
            this.Lin_In_2.Name = "Lin_In_2";
            this.Lin_In_2.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_2
            // 
            this.Lin_Out_2.Location = new System.Drawing.Point(138, 81);
            this.Lin_Out_2.Name = "Lin_Out_2";
            this.Lin_Out_2.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_3
            // 
            this.Lin_Lab_3.Location = new System.Drawing.Point(6, 107);
            this.Lin_Lab_3.Name = "Lin_Lab_3";
            this.Lin_Lab_3.AutoSize = true;
            this.Lin_Lab_3.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_3.Text = "4";
            // 
            // Lin_In_3
            // 
            this.Lin_In_3.Location = new System.Drawing.Point(52, 107);
            this.Lin_In_3.Name = "Lin_In_3";
            this.Lin_In_3.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_3
            // 
            this.Lin_Out_3.Location = new System.Drawing.Point(138, 107);
            this.Lin_Out_3.Name = "Lin_Out_3";
            this.Lin_Out_3.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_4
            // 
            this.Lin_Lab_4.Location = new System.Drawing.Point(6, 133);
            this.Lin_Lab_4.Name = "Lin_Lab_4";
            this.Lin_Lab_4.AutoSize = true;
            this.Lin_Lab_4.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_4.Text = "5";
            // 
            // Lin_In_4
            // 
            this.Lin_In_4.Location = new System.Drawing.Point(52, 133);
            this.Lin_In_4.Name = "Lin_In_4";
            this.Lin_In_4.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_4
            // 
            this.Lin_Out_4.Location = new System.Drawing.Point(138, 133);
            this.Lin_Out_4.Name = "Lin_Out_4";
            this.Lin_Out_4.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_5
            // 
            this.Lin_Lab_5.Location = new System.Drawing.Point(6, 159);
            this.Lin_Lab_5.Name = "Lin_Lab_5";
            this.Lin_Lab_5.AutoSize = true;
            this.Lin_Lab_5.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_5.Text = "6";
            // 
            // Lin_In_5
            // 
            this.Lin_In_5.Location = new System.Drawing.Point(52, 159);
            this.Lin_In_5.Name = "Lin_In_5";
            this.Lin_In_5.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_5
            // 
            this.Lin_Out_5.Location = new System.Drawing.Point(138, 159);
            this.Lin_Out_5.Name = "Lin_Out_5";
            this.Lin_Out_5.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_6
            // 
            this.Lin_Lab_6.Location = new System.Drawing.Point(6, 185);
            this.Lin_Lab_6.Name = "Lin_Lab_6";
            this.Lin_Lab_6.AutoSize = true;
            this.Lin_Lab_6.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_6.Text = "7";
            // 
            // Lin_In_6
            // 
            this.Lin_In_6.Location = new System.Drawing.Point(52, 185);
            this.Lin_In_6.Name = "Lin_In_6";
            this.Lin_In_6.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_6
            // 
            this.Lin_Out_6.Location = new System.Drawing.Point(138, 185);
            this.Lin_Out_6.Name = "Lin_Out_6";
            this.Lin_Out_6.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_7
            // 
            this.Lin_Lab_7.Location = new System.Drawing.Point(6, 211);
            this.Lin_Lab_7.Name = "Lin_Lab_7";
            this.Lin_Lab_7.AutoSize = true;
            this.Lin_Lab_7.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_7.Text = "8";
            // 
            // Lin_In_7
            // 
            this.Lin_In_7.Location = new System.Drawing.Point(52, 211);
            this.Lin_In_7.Name = "Lin_In_7";
            this.Lin_In_7.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_7
            // 
            this.Lin_Out_7.Location = new System.Drawing.Point(138, 211);
            this.Lin_Out_7.Name = "Lin_Out_7";
            this.Lin_Out_7.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_8
            // 
            this.Lin_Lab_8.Location = new System.Drawing.Point(6, 237);
            this.Lin_Lab_8.Name = "Lin_Lab_8";
            this.Lin_Lab_8.AutoSize = true;
            this.Lin_Lab_8.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_8.Text = "9";
            // 
            // Lin_In_8
            // 
            this.Lin_In_8.Location = new System.Drawing.Point(52, 237);
            this.Lin_In_8.Name = "Lin_In_8";
            this.Lin_In_8.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_8
            // 
            this.Lin_Out_8.Location = new System.Drawing.Point(138, 237);
            this.Lin_Out_8.Name = "Lin_Out_8";
            this.Lin_Out_8.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_9
            // 
            this.Lin_Lab_9.Location = new System.Drawing.Point(6, 263);
            this.Lin_Lab_9.Name = "Lin_Lab_9";
            this.Lin_Lab_9.AutoSize = true;
            this.Lin_Lab_9.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_9.Text = "10";
            // 
            // Lin_In_9
            // 
            this.Lin_In_9.Location = new System.Drawing.Point(52, 263);
            this.Lin_In_9.Name = "Lin_In_9";
            this.Lin_In_9.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_9
            // 
            this.Lin_Out_9.Location = new System.Drawing.Point(138, 263);
            this.Lin_Out_9.Name = "Lin_Out_9";
            this.Lin_Out_9.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_10
            // 
            this.Lin_Lab_10.Location = new System.Drawing.Point(6, 289);
            this.Lin_Lab_10.Name = "Lin_Lab_10";
            this.Lin_Lab_10.AutoSize = true;
            this.Lin_Lab_10.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_10.Text = "11";
            // 
            // Lin_In_10
            // 
            this.Lin_In_10.Location = new System.Drawing.Point(52, 289);
            this.Lin_In_10.Name = "Lin_In_10";
            this.Lin_In_10.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_10
            // 
            this.Lin_Out_10.Location = new System.Drawing.Point(138, 289);
            this.Lin_Out_10.Name = "Lin_Out_10";
            this.Lin_Out_10.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_11
            // 
            this.Lin_Lab_11.Location = new System.Drawing.Point(6, 315);
            this.Lin_Lab_11.Name = "Lin_Lab_11";
            this.Lin_Lab_11.AutoSize = true;
            this.Lin_Lab_11.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_11.Text = "12";
            // 
            // Lin_In_11
            // 
            this.Lin_In_11.Location = new System.Drawing.Point(52, 315);
            this.Lin_In_11.Name = "Lin_In_11";
            this.Lin_In_11.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_11
            // 
            this.Lin_Out_11.Location = new System.Drawing.Point(138, 315);
            this.Lin_Out_11.Name = "Lin_Out_11";
            this.Lin_Out_11.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_12
            // 
            this.Lin_Lab_12.Location = new System.Drawing.Point(6, 341);
            this.Lin_Lab_12.Name = "Lin_Lab_12";
            this.Lin_Lab_12.AutoSize = true;
            this.Lin_Lab_12.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_12.Text = "13";
            // 
            // Lin_In_12
            // 
            this.Lin_In_12.Location = new System.Drawing.Point(52, 341);
            this.Lin_In_12.Name = "Lin_In_12";
            this.Lin_In_12.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_12
            // 
            this.Lin_Out_12.Location = new System.Drawing.Point(138, 341);
            this.Lin_Out_12.Name = "Lin_Out_12";
            this.Lin_Out_12.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_13
            // 
            this.Lin_Lab_13.Location = new System.Drawing.Point(6, 367);
            this.Lin_Lab_13.Name = "Lin_Lab_13";
            this.Lin_Lab_13.AutoSize = true;
            this.Lin_Lab_13.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_13.Text = "14";
            // 
            // Lin_In_13
            // 
            this.Lin_In_13.Location = new System.Drawing.Point(52, 367);
            this.Lin_In_13.Name = "Lin_In_13";
            this.Lin_In_13.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_13
            // 
            this.Lin_Out_13.Location = new System.Drawing.Point(138, 367);
            this.Lin_Out_13.Name = "Lin_Out_13";
            this.Lin_Out_13.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_14
            // 
            this.Lin_Lab_14.Location = new System.Drawing.Point(6, 393);
            this.Lin_Lab_14.Name = "Lin_Lab_14";
            this.Lin_Lab_14.AutoSize = true;
            this.Lin_Lab_14.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_14.Text = "15";
            // 
            // Lin_In_14
            // 
            this.Lin_In_14.Location = new System.Drawing.Point(52, 393);
            this.Lin_In_14.Name = "Lin_In_14";
            this.Lin_In_14.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_14
            // 
            this.Lin_Out_14.Location = new System.Drawing.Point(138, 393);
            this.Lin_Out_14.Name = "Lin_Out_14";
            this.Lin_Out_14.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_15
            // 
            this.Lin_Lab_15.Location = new System.Drawing.Point(6, 419);
            this.Lin_Lab_15.Name = "Lin_Lab_15";
            this.Lin_Lab_15.AutoSize = true;
            this.Lin_Lab_15.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_15.Text = "16";
            // 
            // Lin_In_15
            // 
            this.Lin_In_15.Location = new System.Drawing.Point(52, 419);
            this.Lin_In_15.Name = "Lin_In_15";
            this.Lin_In_15.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_15
            // 
            this.Lin_Out_15.Location = new System.Drawing.Point(138, 419);
            this.Lin_Out_15.Name = "Lin_Out_15";
            this.Lin_Out_15.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_16
            // 
            this.Lin_Lab_16.Location = new System.Drawing.Point(6, 445);
            this.Lin_Lab_16.Name = "Lin_Lab_16";
            this.Lin_Lab_16.AutoSize = true;
            this.Lin_Lab_16.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_16.Text = "17";
            // 
            // Lin_In_16
            // 
            this.Lin_In_16.Location = new System.Drawing.Point(52, 445);
            this.Lin_In_16.Name = "Lin_In_16";
            this.Lin_In_16.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_16
            // 
            this.Lin_Out_16.Location = new System.Drawing.Point(138, 445);
            this.Lin_Out_16.Name = "Lin_Out_16";
            this.Lin_Out_16.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_17
            // 
            this.Lin_Lab_17.Location = new System.Drawing.Point(6, 471);
            this.Lin_Lab_17.Name = "Lin_Lab_17";
            this.Lin_Lab_17.AutoSize = true;
            this.Lin_Lab_17.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_17.Text = "18";
            // 
            // Lin_In_17
            // 
            this.Lin_In_17.Location = new System.Drawing.Point(52, 471);
            this.Lin_In_17.Name = "Lin_In_17";
            this.Lin_In_17.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_17
            // 
            this.Lin_Out_17.Location = new System.Drawing.Point(138, 471);
            this.Lin_Out_17.Name = "Lin_Out_17";
            this.Lin_Out_17.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_18
            // 
            this.Lin_Lab_18.Location = new System.Drawing.Point(6, 497);
            this.Lin_Lab_18.Name = "Lin_Lab_18";
            this.Lin_Lab_18.AutoSize = true;
            this.Lin_Lab_18.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_18.Text = "19";
            // 
            // Lin_In_18
            // 
            this.Lin_In_18.Location = new System.Drawing.Point(52, 497);
            this.Lin_In_18.Name = "Lin_In_18";
            this.Lin_In_18.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_18
            // 
            this.Lin_Out_18.Location = new System.Drawing.Point(138, 497);
            this.Lin_Out_18.Name = "Lin_Out_18";
            this.Lin_Out_18.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Lab_19
            // 
            this.Lin_Lab_19.Location = new System.Drawing.Point(6, 523);
            this.Lin_Lab_19.Name = "Lin_Lab_19";
            this.Lin_Lab_19.AutoSize = true;
            this.Lin_Lab_19.Size = new System.Drawing.Size(40, 20);
            this.Lin_Lab_19.Text = "20";
            // 
            // Lin_In_19
            // 
            this.Lin_In_19.Location = new System.Drawing.Point(52, 523);
            this.Lin_In_19.Name = "Lin_In_19";
            this.Lin_In_19.Size = new System.Drawing.Size(80, 20);
            // 
            // Lin_Out_19
            // 
            this.Lin_Out_19.Location = new System.Drawing.Point(138, 523);
            this.Lin_Out_19.Name = "Lin_Out_19";
            this.Lin_Out_19.Size = new System.Drawing.Size(80, 20);
            // 
            // TabPageAlm1
            // 
            this.TabPageAlm1.Controls.Add(this.CB_Alm_1_E_Enab);
            this.TabPageAlm1.Controls.Add(this.GB_Alm_1_T);
            this.TabPageAlm1.Controls.Add(this.GB_Alm_1_A);
            this.TabPageAlm1.Name = "TabPageAlm1";
            this.TabPageAlm1.Text = "Alarm 1";
            // 
            // CB_Alm_1_E_Enab
            // 
            this.CB_Alm_1_E_Enab.Location = new System.Drawing.Point(6, 6);
            this.CB_Alm_1_E_Enab.Name = "CB_Alm_1_E_Enab";
            this.CB_Alm_1_E_Enab.AutoSize = true;
            this.CB_Alm_1_E_Enab.Size = new System.Drawing.Size(122, 20);
            this.CB_Alm_1_E_Enab.Text = "Enable alarm 1";
            // 
            // GB_Alm_1_T
            // 
            this.GB_Alm_1_T.Controls.Add(this.Panel9);
            this.GB_Alm_1_T.Controls.Add(this.RB_Alm_1_T_V_H);
            this.GB_Alm_1_T.Controls.Add(this.RB_Alm_1_T_V_D);
            this.GB_Alm_1_T.Controls.Add(this.Panel_Alm_1_T_V_H_Val);
            this.GB_Alm_1_T.Controls.Add(this.Panel_Alm_1_T_V_H_Hys);
            this.GB_Alm_1_T.Controls.Add(this.Panel_Alm_1_T_V_D_Val);
            this.GB_Alm_1_T.Location = new System.Drawing.Point(6, 32);
            this.GB_Alm_1_T.Name = "GB_Alm_1_T";
            this.GB_Alm_1_T.Size = new System.Drawing.Size(310, 235);
            this.GB_Alm_1_T.Text = "Trigger";
            // 
            // Panel9
            // 
            this.Panel9.Controls.Add(this.RB_Alm_1_T_C_Above);
            this.Panel9.Controls.Add(this.RB_Alm_1_T_C_Below);
            this.Panel9.Controls.Add(this.RB_Alm_1_T_C_Between);
            this.Panel9.Controls.Add(this.RB_Alm_1_T_C_Outside);
            this.Panel9.Location = new System.Drawing.Point(6, 18);
            this.Panel9.Name = "Panel9";
            this.Panel9.Size = new System.Drawing.Size(296, 29);
            // 
            // RB_Alm_1_T_C_Above
            // 
            this.RB_Alm_1_T_C_Above.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_1_T_C_Above.Name = "RB_Alm_1_T_C_Above";
            this.RB_Alm_1_T_C_Above.AutoSize = true;
            this.RB_Alm_1_T_C_Above.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_T_C_Above.Text = "Above";
            // 
            // RB_Alm_1_T_C_Below
            // 
            this.RB_Alm_1_T_C_Below.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_1_T_C_Below.Name = "RB_Alm_1_T_C_Below";
            this.RB_Alm_1_T_C_Below.AutoSize = true;
            this.RB_Alm_1_T_C_Below.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_T_C_Below.Text = "Below";
            // 
            // RB_Alm_1_T_C_Between
            // 
            this.RB_Alm_1_T_C_Between.Location = new System.Drawing.Point(138, 3);
            this.RB_Alm_1_T_C_Between.Name = "RB_Alm_1_T_C_Between";
            this.RB_Alm_1_T_C_Between.AutoSize = true;
            this.RB_Alm_1_T_C_Between.Size = new System.Drawing.Size(73, 20);
            this.RB_Alm_1_T_C_Between.Text = "Between";
            // 
            // RB_Alm_1_T_C_Outside
            // 
            this.RB_Alm_1_T_C_Outside.Location = new System.Drawing.Point(217, 3);
            this.RB_Alm_1_T_C_Outside.Name = "RB_Alm_1_T_C_Outside";
            this.RB_Alm_1_T_C_Outside.AutoSize = true;
            this.RB_Alm_1_T_C_Outside.Size = new System.Drawing.Size(73, 20);
            this.RB_Alm_1_T_C_Outside.Text = "Outside";
            // 
            // RB_Alm_1_T_V_H
            // 
            this.RB_Alm_1_T_V_H.Location = new System.Drawing.Point(6, 53);
            this.RB_Alm_1_T_V_H.Name = "RB_Alm_1_T_V_H";
            this.RB_Alm_1_T_V_H.AutoSize = true;
            this.RB_Alm_1_T_V_H.Size = new System.Drawing.Size(171, 20);
            this.RB_Alm_1_T_V_H.Text = "Level with hysteresis";
            // 
            // RB_Alm_1_T_V_D
            // 
            this.RB_Alm_1_T_V_D.Location = new System.Drawing.Point(183, 53);
            this.RB_Alm_1_T_V_D.Name = "RB_Alm_1_T_V_D";
            this.RB_Alm_1_T_V_D.AutoSize = true;
            this.RB_Alm_1_T_V_D.Size = new System.Drawing.Size(94, 20);
            this.RB_Alm_1_T_V_D.Text = "Two levels";
            // 
            // Panel_Alm_1_T_V_H_Val
            // 
            this.Panel_Alm_1_T_V_H_Val.Controls.Add(this.TB_Alm_1_T_V_H_Above);
            this.Panel_Alm_1_T_V_H_Val.Controls.Add(this.TB_Alm_1_T_V_H_Below);
            this.Panel_Alm_1_T_V_H_Val.Location = new System.Drawing.Point(6, 79);
            this.Panel_Alm_1_T_V_H_Val.Name = "Panel_Alm_1_T_V_H_Val";
            this.Panel_Alm_1_T_V_H_Val.Size = new System.Drawing.Size(198, 29);
            // 
            // TB_Alm_1_T_V_H_Above
            // 
            this.TB_Alm_1_T_V_H_Above.Location = new System.Drawing.Point(6, 3);
            this.TB_Alm_1_T_V_H_Above.Name = "TB_Alm_1_T_V_H_Above";
            this.TB_Alm_1_T_V_H_Above.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_1_T_V_H_Below
            // 
            this.TB_Alm_1_T_V_H_Below.Location = new System.Drawing.Point(102, 3);
            this.TB_Alm_1_T_V_H_Below.Name = "TB_Alm_1_T_V_H_Below";
            this.TB_Alm_1_T_V_H_Below.Size = new System.Drawing.Size(90, 20);
            // 
            // Panel_Alm_1_T_V_H_Hys
            // 
            this.Panel_Alm_1_T_V_H_Hys.Controls.Add(this.Track_Alm_1_T_V_H_Value);
            this.Panel_Alm_1_T_V_H_Hys.Controls.Add(this.Lab_Alm_1_T_V_H_Value);
            this.Panel_Alm_1_T_V_H_Hys.Location = new System.Drawing.Point(6, 114);
            this.Panel_Alm_1_T_V_H_Hys.Name = "Panel_Alm_1_T_V_H_Hys";
            this.Panel_Alm_1_T_V_H_Hys.Size = new System.Drawing.Size(298, 54);
            // 
            // Track_Alm_1_T_V_H_Value
            // 
            this.Track_Alm_1_T_V_H_Value.Location = new System.Drawing.Point(6, 3);
            this.Track_Alm_1_T_V_H_Value.Name = "Track_Alm_1_T_V_H_Value";
            this.Track_Alm_1_T_V_H_Value.Size = new System.Drawing.Size(180, 45);
            this.Track_Alm_1_T_V_H_Value.Maximum = 200;
            // 
            // Lab_Alm_1_T_V_H_Value
            // 
            this.Lab_Alm_1_T_V_H_Value.Location = new System.Drawing.Point(192, 3);
            this.Lab_Alm_1_T_V_H_Value.Name = "Lab_Alm_1_T_V_H_Value";
            this.Lab_Alm_1_T_V_H_Value.AutoSize = true;
            this.Lab_Alm_1_T_V_H_Value.Size = new System.Drawing.Size(100, 20);
            // 
            // Panel_Alm_1_T_V_D_Val
            // 
            this.Panel_Alm_1_T_V_D_Val.Controls.Add(this.TB_Alm_1_T_V_D_TopUpper);
            this.Panel_Alm_1_T_V_D_Val.Controls.Add(this.TB_Alm_1_T_V_D_TopLower);
            this.Panel_Alm_1_T_V_D_Val.Controls.Add(this.TB_Alm_1_T_V_D_BottomUpper);
            this.Panel_Alm_1_T_V_D_Val.Controls.Add(this.TB_Alm_1_T_V_D_BottomLower);
            this.Panel_Alm_1_T_V_D_Val.Location = new System.Drawing.Point(6, 174);
            this.Panel_Alm_1_T_V_D_Val.Name = "Panel_Alm_1_T_V_D_Val";
            this.Panel_Alm_1_T_V_D_Val.Size = new System.Drawing.Size(198, 55);
            // 
            // TB_Alm_1_T_V_D_TopUpper
            // 
            this.TB_Alm_1_T_V_D_TopUpper.Location = new System.Drawing.Point(6, 3);
            this.TB_Alm_1_T_V_D_TopUpper.Name = "TB_Alm_1_T_V_D_TopUpper";
            this.TB_Alm_1_T_V_D_TopUpper.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_1_T_V_D_TopLower
            // 
            this.TB_Alm_1_T_V_D_TopLower.Location = new System.Drawing.Point(102, 3);
            this.TB_Alm_1_T_V_D_TopLower.Name = "TB_Alm_1_T_V_D_TopLower";
            this.TB_Alm_1_T_V_D_TopLower.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_1_T_V_D_BottomUpper
            // 
            this.TB_Alm_1_T_V_D_BottomUpper.Location = new System.Drawing.Point(6, 29);
            this.TB_Alm_1_T_V_D_BottomUpper.Name = "TB_Alm_1_T_V_D_BottomUpper";
            this.TB_Alm_1_T_V_D_BottomUpper.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_1_T_V_D_BottomLower
            // 
            this.TB_Alm_1_T_V_D_BottomLower.Location = new System.Drawing.Point(102, 29);
            this.TB_Alm_1_T_V_D_BottomLower.Name = "TB_Alm_1_T_V_D_BottomLower";
            this.TB_Alm_1_T_V_D_BottomLower.Size = new System.Drawing.Size(90, 20);
            // 
            // GB_Alm_1_A
            // 
            this.GB_Alm_1_A.Controls.Add(this.CB_Alm_1_A_Mess_Enab);
            this.GB_Alm_1_A.Controls.Add(this.Lab_Alm_1_A_Mess_Text);
            this.GB_Alm_1_A.Controls.Add(this.CB_Alm_1_A_LED_Enab);
            this.GB_Alm_1_A.Controls.Add(this.Panel_Alm_1_A_LED_Flash);
            this.GB_Alm_1_A.Controls.Add(this.Panel_Alm_1_A_LED_Col);
            this.GB_Alm_1_A.Controls.Add(this.GB_Alm_1_A_LED_Intensity);
            this.GB_Alm_1_A.Controls.Add(this.CB_Alm_1_A_OP_Enab);
            this.GB_Alm_1_A.Controls.Add(this.Panel_Alm_1_A_OP_Enab);
            this.GB_Alm_1_A.Location = new System.Drawing.Point(6, 273);
            this.GB_Alm_1_A.Name = "GB_Alm_1_A";
            this.GB_Alm_1_A.Size = new System.Drawing.Size(310, 302);
            this.GB_Alm_1_A.Text = "Action";
            // 
            // CB_Alm_1_A_Mess_Enab
            // 
            this.CB_Alm_1_A_Mess_Enab.Location = new System.Drawing.Point(6, 18);
            this.CB_Alm_1_A_Mess_Enab.Name = "CB_Alm_1_A_Mess_Enab";
            this.CB_Alm_1_A_Mess_Enab.AutoSize = true;
            this.CB_Alm_1_A_Mess_Enab.Size = new System.Drawing.Size(73, 20);
            this.CB_Alm_1_A_Mess_Enab.Text = "Message";
            // 
            // Lab_Alm_1_A_Mess_Text
            // 
            this.Lab_Alm_1_A_Mess_Text.Location = new System.Drawing.Point(85, 18);
            this.Lab_Alm_1_A_Mess_Text.Name = "Lab_Alm_1_A_Mess_Text";
            this.Lab_Alm_1_A_Mess_Text.AutoSize = true;
            this.Lab_Alm_1_A_Mess_Text.Size = new System.Drawing.Size(100, 20);
            // 
            // CB_Alm_1_A_LED_Enab
            // 
            this.CB_Alm_1_A_LED_Enab.Location = new System.Drawing.Point(6, 44);
            this.CB_Alm_1_A_LED_Enab.Name = "CB_Alm_1_A_LED_Enab";
            this.CB_Alm_1_A_LED_Enab.AutoSize = true;
            this.CB_Alm_1_A_LED_Enab.Size = new System.Drawing.Size(60, 20);
            this.CB_Alm_1_A_LED_Enab.Text = "LED";
            // 
            // Panel_Alm_1_A_LED_Flash
            // 
            this.Panel_Alm_1_A_LED_Flash.Controls.Add(this.RB_Alm_1_A_LED_Steady);
            this.Panel_Alm_1_A_LED_Flash.Controls.Add(this.RB_Alm_1_A_LED_Flash);
            this.Panel_Alm_1_A_LED_Flash.Location = new System.Drawing.Point(6, 70);
            this.Panel_Alm_1_A_LED_Flash.Name = "Panel_Alm_1_A_LED_Flash";
            this.Panel_Alm_1_A_LED_Flash.Size = new System.Drawing.Size(144, 29);
            // 
            // RB_Alm_1_A_LED_Steady
            // 
            this.RB_Alm_1_A_LED_Steady.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_1_A_LED_Steady.Name = "RB_Alm_1_A_LED_Steady";
            this.RB_Alm_1_A_LED_Steady.AutoSize = true;
            this.RB_Alm_1_A_LED_Steady.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_1_A_LED_Steady.Text = "Steady";
            // 
            // RB_Alm_1_A_LED_Flash
            // 
            this.RB_Alm_1_A_LED_Flash.Location = new System.Drawing.Point(78, 3);
            this.RB_Alm_1_A_LED_Flash.Name = "RB_Alm_1_A_LED_Flash";
            this.RB_Alm_1_A_LED_Flash.AutoSize = true;
            this.RB_Alm_1_A_LED_Flash.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_LED_Flash.Text = "Flash";
            // 
            // Panel_Alm_1_A_LED_Col
            // 
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_Red);
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_Green);
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_Blue);
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_Yellow);
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_Orange);
            this.Panel_Alm_1_A_LED_Col.Controls.Add(this.RB_Alm_1_A_LED_White);
            this.Panel_Alm_1_A_LED_Col.Location = new System.Drawing.Point(6, 105);
            this.Panel_Alm_1_A_LED_Col.Name = "Panel_Alm_1_A_LED_Col";
            this.Panel_Alm_1_A_LED_Col.Size = new System.Drawing.Size(216, 55);
            // 
            // RB_Alm_1_A_LED_Red
            // 
            this.RB_Alm_1_A_LED_Red.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_1_A_LED_Red.Name = "RB_Alm_1_A_LED_Red";
            this.RB_Alm_1_A_LED_Red.AutoSize = true;
            this.RB_Alm_1_A_LED_Red.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_LED_Red.Text = "Red";
            // 
            // RB_Alm_1_A_LED_Green
            // 
            this.RB_Alm_1_A_LED_Green.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_1_A_LED_Green.Name = "RB_Alm_1_A_LED_Green";
            this.RB_Alm_1_A_LED_Green.AutoSize = true;
            this.RB_Alm_1_A_LED_Green.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_LED_Green.Text = "Green";
            // 
            // RB_Alm_1_A_LED_Blue
            // 
            this.RB_Alm_1_A_LED_Blue.Location = new System.Drawing.Point(138, 3);
            this.RB_Alm_1_A_LED_Blue.Name = "RB_Alm_1_A_LED_Blue";
            this.RB_Alm_1_A_LED_Blue.AutoSize = true;
            this.RB_Alm_1_A_LED_Blue.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_LED_Blue.Text = "Blue";
            // 
            // RB_Alm_1_A_LED_Yellow
            // 
            this.RB_Alm_1_A_LED_Yellow.Location = new System.Drawing.Point(6, 29);
            this.RB_Alm_1_A_LED_Yellow.Name = "RB_Alm_1_A_LED_Yellow";
            this.RB_Alm_1_A_LED_Yellow.AutoSize = true;
            this.RB_Alm_1_A_LED_Yellow.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_1_A_LED_Yellow.Text = "Yellow";
            // 
            // RB_Alm_1_A_LED_Orange
            // 
            this.RB_Alm_1_A_LED_Orange.Location = new System.Drawing.Point(78, 29);
            this.RB_Alm_1_A_LED_Orange.Name = "RB_Alm_1_A_LED_Orange";
            this.RB_Alm_1_A_LED_Orange.AutoSize = true;
            this.RB_Alm_1_A_LED_Orange.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_1_A_LED_Orange.Text = "Orange";
            // 
            // RB_Alm_1_A_LED_White
            // 
            this.RB_Alm_1_A_LED_White.Location = new System.Drawing.Point(150, 29);
            this.RB_Alm_1_A_LED_White.Name = "RB_Alm_1_A_LED_White";
            this.RB_Alm_1_A_LED_White.AutoSize = true;
            this.RB_Alm_1_A_LED_White.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_LED_White.Text = "White";
            // 
            // GB_Alm_1_A_LED_Intensity
            // 
            this.GB_Alm_1_A_LED_Intensity.Controls.Add(this.Track_Alm_1_A_LED_Intensity);
            this.GB_Alm_1_A_LED_Intensity.Controls.Add(this.Lab_Alm_1_A_LED_Intensity);
            this.GB_Alm_1_A_LED_Intensity.Location = new System.Drawing.Point(6, 166);
            this.GB_Alm_1_A_LED_Intensity.Name = "GB_Alm_1_A_LED_Intensity";
            this.GB_Alm_1_A_LED_Intensity.Size = new System.Drawing.Size(298, 69);
            this.GB_Alm_1_A_LED_Intensity.Text = "LED intensity";
            // 
            // Track_Alm_1_A_LED_Intensity
            // 
            this.Track_Alm_1_A_LED_Intensity.Location = new System.Drawing.Point(6, 18);
            this.Track_Alm_1_A_LED_Intensity.Name = "Track_Alm_1_A_LED_Intensity";
            this.Track_Alm_1_A_LED_Intensity.Size = new System.Drawing.Size(180, 45);
            this.Track_Alm_1_A_LED_Intensity.Maximum = 100;
            // 
            // Lab_Alm_1_A_LED_Intensity
            // 
            this.Lab_Alm_1_A_LED_Intensity.Location = new System.Drawing.Point(192, 18);
            this.Lab_Alm_1_A_LED_Intensity.Name = "Lab_Alm_1_A_LED_Intensity";
            this.Lab_Alm_1_A_LED_Intensity.AutoSize = true;
            this.Lab_Alm_1_A_LED_Intensity.Size = new System.Drawing.Size(100, 20);
            // 
            // CB_Alm_1_A_OP_Enab
            // 
            this.CB_Alm_1_A_OP_Enab.Location = new System.Drawing.Point(6, 241);
            this.CB_Alm_1_A_OP_Enab.Name = "CB_Alm_1_A_OP_Enab";
            this.CB_Alm_1_A_OP_Enab.AutoSize = true;
            this.CB_Alm_1_A_OP_Enab.Size = new System.Drawing.Size(66, 20);
            this.CB_Alm_1_A_OP_Enab.Text = "Output";
            // 
            // Panel_Alm_1_A_OP_Enab
            // 
            this.Panel_Alm_1_A_OP_Enab.Controls.Add(this.RB_Alm_1_A_OP_On);
            this.Panel_Alm_1_A_OP_Enab.Controls.Add(this.RB_Alm_1_A_OP_Off);
            this.Panel_Alm_1_A_OP_Enab.Location = new System.Drawing.Point(6, 267);
            this.Panel_Alm_1_A_OP_Enab.Name = "Panel_Alm_1_A_OP_Enab";
            this.Panel_Alm_1_A_OP_Enab.Size = new System.Drawing.Size(138, 29);
            // 
            // RB_Alm_1_A_OP_On
            // 
            this.RB_Alm_1_A_OP_On.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_1_A_OP_On.Name = "RB_Alm_1_A_OP_On";
            this.RB_Alm_1_A_OP_On.AutoSize = true;
            this.RB_Alm_1_A_OP_On.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_OP_On.Text = "On";
            // 
            // RB_Alm_1_A_OP_Off
            // 
            this.RB_Alm_1_A_OP_Off.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_1_A_OP_Off.Name = "RB_Alm_1_A_OP_Off";
            this.RB_Alm_1_A_OP_Off.AutoSize = true;
            this.RB_Alm_1_A_OP_Off.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_1_A_OP_Off.Text = "Off";
            // 
            // TabPageAlm2
            // 
            this.TabPageAlm2.Controls.Add(this.CB_Alm_2_E_Enab);
            this.TabPageAlm2.Controls.Add(this.GB_Alm_2_T);
            this.TabPageAlm2.Controls.Add(this.GB_Alm_2_A);
            this.TabPageAlm2.Name = "TabPageAlm2";
            this.TabPageAlm2.Text = "Alarm 2";
            // 
            // CB_Alm_2_E_Enab
            // 
            this.CB_Alm_2_E_Enab.Location = new System.Drawing.Point(6, 6);
            this.CB_Alm_2_E_Enab.Name = "CB_Alm_2_E_Enab";
            this.CB_Alm_2_E_Enab.AutoSize = true;
            this.CB_Alm_2_E_Enab.Size = new System.Drawing.Size(122, 20);
            this.CB_Alm_2_E_Enab.Text = "Enable alarm 2";
            // 
            // GB_Alm_2_T
            // 
            this.GB_Alm_2_T.Controls.Add(this.Panel1);
            this.GB_Alm_2_T.Controls.Add(this.RB_Alm_2_T_V_H);
            this.GB_Alm_2_T.Controls.Add(this.RB_Alm_2_T_V_D);
            this.GB_Alm_2_T.Controls.Add(this.Panel_Alm_2_T_V_H_Val);
            this.GB_Alm_2_T.Controls.Add(this.Panel_Alm_2_T_V_H_Hys);
            this.GB_Alm_2_T.Controls.Add(this.Panel_Alm_2_T_V_D_Val);
            this.GB_Alm_2_T.Location = new System.Drawing.Point(6, 32);
            this.GB_Alm_2_T.Name = "GB_Alm_2_T";
            this.GB_Alm_2_T.Size = new System.Drawing.Size(310, 235);
            this.GB_Alm_2_T.Text = "Trigger";
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.RB_Alm_2_T_C_Above);
            this.Panel1.Controls.Add(this.RB_Alm_2_T_C_Below);
            this.Panel1.Controls.Add(this.RB_Alm_2_T_C_Between);
            this.Panel1.Controls.Add(this.RB_Alm_2_T_C_Outside);
            this.Panel1.Location = new System.Drawing.Point(6, 18);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(296, 29);
            // 
            // RB_Alm_2_T_C_Above
            // 
            this.RB_Alm_2_T_C_Above.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_2_T_C_Above.Name = "RB_Alm_2_T_C_Above";
            this.RB_Alm_2_T_C_Above.AutoSize = true;
            this.RB_Alm_2_T_C_Above.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_T_C_Above.Text = "Above";
            // 
            // RB_Alm_2_T_C_Below
            // 
            this.RB_Alm_2_T_C_Below.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_2_T_C_Below.Name = "RB_Alm_2_T_C_Below";
            this.RB_Alm_2_T_C_Below.AutoSize = true;
            this.RB_Alm_2_T_C_Below.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_T_C_Below.Text = "Below";
            // 
            // RB_Alm_2_T_C_Between
            // 
            this.RB_Alm_2_T_C_Between.Location = new System.Drawing.Point(138, 3);
            this.RB_Alm_2_T_C_Between.Name = "RB_Alm_2_T_C_Between";
            this.RB_Alm_2_T_C_Between.AutoSize = true;
            this.RB_Alm_2_T_C_Between.Size = new System.Drawing.Size(73, 20);
            this.RB_Alm_2_T_C_Between.Text = "Between";
            // 
            // RB_Alm_2_T_C_Outside
            // 
            this.RB_Alm_2_T_C_Outside.Location = new System.Drawing.Point(217, 3);
            this.RB_Alm_2_T_C_Outside.Name = "RB_Alm_2_T_C_Outside";
            this.RB_Alm_2_T_C_Outside.AutoSize = true;
            this.RB_Alm_2_T_C_Outside.Size = new System.Drawing.Size(73, 20);
            this.RB_Alm_2_T_C_Outside.Text = "Outside";
            // 
            // RB_Alm_2_T_V_H
            // 
            this.RB_Alm_2_T_V_H.Location = new System.Drawing.Point(6, 53);
            this.RB_Alm_2_T_V_H.Name = "RB_Alm_2_T_V_H";
            this.RB_Alm_2_T_V_H.AutoSize = true;
            this.RB_Alm_2_T_V_H.Size = new System.Drawing.Size(171, 20);
            this.RB_Alm_2_T_V_H.Text = "Level with hysteresis";
            // 
            // RB_Alm_2_T_V_D
            // 
            this.RB_Alm_2_T_V_D.Location = new System.Drawing.Point(183, 53);
            this.RB_Alm_2_T_V_D.Name = "RB_Alm_2_T_V_D";
            this.RB_Alm_2_T_V_D.AutoSize = true;
            this.RB_Alm_2_T_V_D.Size = new System.Drawing.Size(94, 20);
            this.RB_Alm_2_T_V_D.Text = "Two levels";
            // 
            // Panel_Alm_2_T_V_H_Val
            // 
            this.Panel_Alm_2_T_V_H_Val.Controls.Add(this.TB_Alm_2_T_V_H_Above);
            this.Panel_Alm_2_T_V_H_Val.Controls.Add(this.TB_Alm_2_T_V_H_Below);
            this.Panel_Alm_2_T_V_H_Val.Location = new System.Drawing.Point(6, 79);
            this.Panel_Alm_2_T_V_H_Val.Name = "Panel_Alm_2_T_V_H_Val";
            this.Panel_Alm_2_T_V_H_Val.Size = new System.Drawing.Size(198, 29);
            // 
            // TB_Alm_2_T_V_H_Above
            // 
            this.TB_Alm_2_T_V_H_Above.Location = new System.Drawing.Point(6, 3);
            this.TB_Alm_2_T_V_H_Above.Name = "TB_Alm_2_T_V_H_Above";
            this.TB_Alm_2_T_V_H_Above.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_2_T_V_H_Below
            // 
            this.TB_Alm_2_T_V_H_Below.Location = new System.Drawing.Point(102, 3);
            this.TB_Alm_2_T_V_H_Below.Name = "TB_Alm_2_T_V_H_Below";
            this.TB_Alm_2_T_V_H_Below.Size = new System.Drawing.Size(90, 20);
            // 
            // Panel_Alm_2_T_V_H_Hys
            // 
            this.Panel_Alm_2_T_V_H_Hys.Controls.Add(this.Track_Alm_2_T_V_H_Value);
            this.Panel_Alm_2_T_V_H_Hys.Controls.Add(this.Lab_Alm_2_T_V_H_Value);
            this.Panel_Alm_2_T_V_H_Hys.Location = new System.Drawing.Point(6, 114);
            this.Panel_Alm_2_T_V_H_Hys.Name = "Panel_Alm_2_T_V_H_Hys";
            this.Panel_Alm_2_T_V_H_Hys.Size = new System.Drawing.Size(298, 54);
            // 
            // Track_Alm_2_T_V_H_Value
            // 
            this.Track_Alm_2_T_V_H_Value.Location = new System.Drawing.Point(6, 3);
            this.Track_Alm_2_T_V_H_Value.Name = "Track_Alm_2_T_V_H_Value";
            this.Track_Alm_2_T_V_H_Value.Size = new System.Drawing.Size(180, 45);
            this.Track_Alm_2_T_V_H_Value.Maximum = 200;
            // 
            // Lab_Alm_2_T_V_H_Value
            // 
            this.Lab_Alm_2_T_V_H_Value.Location = new System.Drawing.Point(192, 3);
            this.Lab_Alm_2_T_V_H_Value.Name = "Lab_Alm_2_T_V_H_Value";
            this.Lab_Alm_2_T_V_H_Value.AutoSize = true;
            this.Lab_Alm_2_T_V_H_Value.Size = new System.Drawing.Size(100, 20);
            // 
            // Panel_Alm_2_T_V_D_Val
            // 
            this.Panel_Alm_2_T_V_D_Val.Controls.Add(this.TB_Alm_2_T_V_D_TopUpper);
            this.Panel_Alm_2_T_V_D_Val.Controls.Add(this.TB_Alm_2_T_V_D_TopLower);
            this.Panel_Alm_2_T_V_D_Val.Controls.Add(this.TB_Alm_2_T_V_D_BottomUpper);
            this.Panel_Alm_2_T_V_D_Val.Controls.Add(this.TB_Alm_2_T_V_D_BottomLower);
            this.Panel_Alm_2_T_V_D_Val.Location = new System.Drawing.Point(6, 174);
            this.Panel_Alm_2_T_V_D_Val.Name = "Panel_Alm_2_T_V_D_Val";
            this.Panel_Alm_2_T_V_D_Val.Size = new System.Drawing.Size(198, 55);
            // 
            // TB_Alm_2_T_V_D_TopUpper
            // 
            this.TB_Alm_2_T_V_D_TopUpper.Location = new System.Drawing.Point(6, 3);
            this.TB_Alm_2_T_V_D_TopUpper.Name = "TB_Alm_2_T_V_D_TopUpper";
            this.TB_Alm_2_T_V_D_TopUpper.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_2_T_V_D_TopLower
            // 
            this.TB_Alm_2_T_V_D_TopLower.Location = new System.Drawing.Point(102, 3);
            this.TB_Alm_2_T_V_D_TopLower.Name = "TB_Alm_2_T_V_D_TopLower";
            this.TB_Alm_2_T_V_D_TopLower.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_2_T_V_D_BottomUpper
            // 
            this.TB_Alm_2_T_V_D_BottomUpper.Location = new System.Drawing.Point(6, 29);
            this.TB_Alm_2_T_V_D_BottomUpper.Name = "TB_Alm_2_T_V_D_BottomUpper";
            this.TB_Alm_2_T_V_D_BottomUpper.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Alm_2_T_V_D_BottomLower
            // 
            this.TB_Alm_2_T_V_D_BottomLower.Location = new System.Drawing.Point(102, 29);
            this.TB_Alm_2_T_V_D_BottomLower.Name = "TB_Alm_2_T_V_D_BottomLower";
            this.TB_Alm_2_T_V_D_BottomLower.Size = new System.Drawing.Size(90, 20);
            // 
            // GB_Alm_2_A
            // 
            this.GB_Alm_2_A.Controls.Add(this.CB_Alm_2_A_Mess_Enab);
            this.GB_Alm_2_A.Controls.Add(this.Lab_Alm_2_A_Mess_Text);
            this.GB_Alm_2_A.Controls.Add(this.CB_Alm_2_A_LED_Enab);
            this.GB_Alm_2_A.Controls.Add(this.Panel_Alm_2_A_LED_Flash);
            this.GB_Alm_2_A.Controls.Add(this.Panel_Alm_2_A_LED_Col);
            this.GB_Alm_2_A.Controls.Add(this.GB_Alm_2_A_LED_Intensity);
            this.GB_Alm_2_A.Controls.Add(this.CB_Alm_2_A_OP_Enab);
            this.GB_Alm_2_A.Controls.Add(this.Panel_Alm_2_A_OP_Enab);
            this.GB_Alm_2_A.Location = new System.Drawing.Point(6, 273);
            this.GB_Alm_2_A.Name = "GB_Alm_2_A";
            this.GB_Alm_2_A.Size = new System.Drawing.Size(310, 302);
            this.GB_Alm_2_A.Text = "Action";
            // 
            // CB_Alm_2_A_Mess_Enab
            // 
            this.CB_Alm_2_A_Mess_Enab.Location = new System.Drawing.Point(6, 18);
            this.CB_Alm_2_A_Mess_Enab.Name = "CB_Alm_2_A_Mess_Enab";
            this.CB_Alm_2_A_Mess_Enab.AutoSize = true;
            this.CB_Alm_2_A_Mess_Enab.Size = new System.Drawing.Size(73, 20);
            this.CB_Alm_2_A_Mess_Enab.Text = "Message";
            // 
            // Lab_Alm_2_A_Mess_Text
            // 
            this.Lab_Alm_2_A_Mess_Text.Location = new System.Drawing.Point(85, 18);
            this.Lab_Alm_2_A_Mess_Text.Name = "Lab_Alm_2_A_Mess_Text";
            this.Lab_Alm_2_A_Mess_Text.AutoSize = true;
            this.Lab_Alm_2_A_Mess_Text.Size = new System.Drawing.Size(100, 20);
            // 
            // CB_Alm_2_A_LED_Enab
            // 
            this.CB_Alm_2_A_LED_Enab.Location = new System.Drawing.Point(6, 44);
            this.CB_Alm_2_A_LED_Enab.Name = "CB_Alm_2_A_LED_Enab";
            this.CB_Alm_2_A_LED_Enab.AutoSize = true;
            this.CB_Alm_2_A_LED_Enab.Size = new System.Drawing.Size(60, 20);
            this.CB_Alm_2_A_LED_Enab.Text = "LED";
            // 
            // Panel_Alm_2_A_LED_Flash
            // 
            this.Panel_Alm_2_A_LED_Flash.Controls.Add(this.RB_Alm_2_A_LED_Steady);
            this.Panel_Alm_2_A_LED_Flash.Controls.Add(this.RB_Alm_2_A_LED_Flash);
            this.Panel_Alm_2_A_LED_Flash.Location = new System.Drawing.Point(6, 70);
            this.Panel_Alm_2_A_LED_Flash.Name = "Panel_Alm_2_A_LED_Flash";
            this.Panel_Alm_2_A_LED_Flash.Size = new System.Drawing.Size(144, 29);
            // 
            // RB_Alm_2_A_LED_Steady
            // 
            this.RB_Alm_2_A_LED_Steady.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_2_A_LED_Steady.Name = "RB_Alm_2_A_LED_Steady";
            this.RB_Alm_2_A_LED_Steady.AutoSize = true;
            this.RB_Alm_2_A_LED_Steady.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_2_A_LED_Steady.Text = "Steady";
            // 
            // RB_Alm_2_A_LED_Flash
            // 
            this.RB_Alm_2_A_LED_Flash.Location = new System.Drawing.Point(78, 3);
            this.RB_Alm_2_A_LED_Flash.Name = "RB_Alm_2_A_LED_Flash";
            this.RB_Alm_2_A_LED_Flash.AutoSize = true;
            this.RB_Alm_2_A_LED_Flash.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_LED_Flash.Text = "Flash";
            // 
            // Panel_Alm_2_A_LED_Col
            // 
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_Red);
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_Green);
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_Blue);
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_Yellow);
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_Orange);
            this.Panel_Alm_2_A_LED_Col.Controls.Add(this.RB_Alm_2_A_LED_White);
            this.Panel_Alm_2_A_LED_Col.Location = new System.Drawing.Point(6, 105);
            this.Panel_Alm_2_A_LED_Col.Name = "Panel_Alm_2_A_LED_Col";
            this.Panel_Alm_2_A_LED_Col.Size = new System.Drawing.Size(216, 55);
            // 
            // RB_Alm_2_A_LED_Red
            // 
            this.RB_Alm_2_A_LED_Red.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_2_A_LED_Red.Name = "RB_Alm_2_A_LED_Red";
            this.RB_Alm_2_A_LED_Red.AutoSize = true;
            this.RB_Alm_2_A_LED_Red.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_LED_Red.Text = "Red";
            // 
            // RB_Alm_2_A_LED_Green
            // 
            this.RB_Alm_2_A_LED_Green.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_2_A_LED_Green.Name = "RB_Alm_2_A_LED_Green";
            this.RB_Alm_2_A_LED_Green.AutoSize = true;
            this.RB_Alm_2_A_LED_Green.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_LED_Green.Text = "Green";
            // 
            // RB_Alm_2_A_LED_Blue
            // 
            this.RB_Alm_2_A_LED_Blue.Location = new System.Drawing.Point(138, 3);
            this.RB_Alm_2_A_LED_Blue.Name = "RB_Alm_2_A_LED_Blue";
            this.RB_Alm_2_A_LED_Blue.AutoSize = true;
            this.RB_Alm_2_A_LED_Blue.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_LED_Blue.Text = "Blue";
            // 
            // RB_Alm_2_A_LED_Yellow
            // 
            this.RB_Alm_2_A_LED_Yellow.Location = new System.Drawing.Point(6, 29);
            this.RB_Alm_2_A_LED_Yellow.Name = "RB_Alm_2_A_LED_Yellow";
            this.RB_Alm_2_A_LED_Yellow.AutoSize = true;
            this.RB_Alm_2_A_LED_Yellow.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_2_A_LED_Yellow.Text = "Yellow";
            // 
            // RB_Alm_2_A_LED_Orange
            // 
            this.RB_Alm_2_A_LED_Orange.Location = new System.Drawing.Point(78, 29);
            this.RB_Alm_2_A_LED_Orange.Name = "RB_Alm_2_A_LED_Orange";
            this.RB_Alm_2_A_LED_Orange.AutoSize = true;
            this.RB_Alm_2_A_LED_Orange.Size = new System.Drawing.Size(66, 20);
            this.RB_Alm_2_A_LED_Orange.Text = "Orange";
            // 
            // RB_Alm_2_A_LED_White
            // 
            this.RB_Alm_2_A_LED_White.Location = new System.Drawing.Point(150, 29);
            this.RB_Alm_2_A_LED_White.Name = "RB_Alm_2_A_LED_White";
            this.RB_Alm_2_A_LED_White.AutoSize = true;
            this.RB_Alm_2_A_LED_White.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_LED_White.Text = "White";
            // 
            // GB_Alm_2_A_LED_Intensity
            // 
            this.GB_Alm_2_A_LED_Intensity.Controls.Add(this.Track_Alm_2_A_LED_Intensity);
            this.GB_Alm_2_A_LED_Intensity.Controls.Add(this.Lab_Alm_2_A_LED_Intensity);
            this.GB_Alm_2_A_LED_Intensity.Location = new System.Drawing.Point(6, 166);
            this.GB_Alm_2_A_LED_Intensity.Name = "GB_Alm_2_A_LED_Intensity";
            this.GB_Alm_2_A_LED_Intensity.Size = new System.Drawing.Size(298, 69);
            this.GB_Alm_2_A_LED_Intensity.Text = "LED intensity";
            // 
            // Track_Alm_2_A_LED_Intensity
            // 
            this.Track_Alm_2_A_LED_Intensity.Location = new System.Drawing.Point(6, 18);
            this.Track_Alm_2_A_LED_Intensity.Name = "Track_Alm_2_A_LED_Intensity";
            this.Track_Alm_2_A_LED_Intensity.Size = new System.Drawing.Size(180, 45);
            this.Track_Alm_2_A_LED_Intensity.Maximum = 100;
            // 
            // Lab_Alm_2_A_LED_Intensity
            // 
            this.Lab_Alm_2_A_LED_Intensity.Location = new System.Drawing.Point(192, 18);
            this.Lab_Alm_2_A_LED_Intensity.Name = "Lab_Alm_2_A_LED_Intensity";
            this.Lab_Alm_2_A_LED_Intensity.AutoSize = true;
            this.Lab_Alm_2_A_LED_Intensity.Size = new System.Drawing.Size(100, 20);
            // 
            // CB_Alm_2_A_OP_Enab
            // 
            this.CB_Alm_2_A_OP_Enab.Location = new System.Drawing.Point(6, 241);
            this.CB_Alm_2_A_OP_Enab.Name = "CB_Alm_2_A_OP_Enab";
            this.CB_Alm_2_A_OP_Enab.AutoSize = true;
            this.CB_Alm_2_A_OP_Enab.Size = new System.Drawing.Size(66, 20);
            this.CB_Alm_2_A_OP_Enab.Text = "Output";
            // 
            // Panel_Alm_2_A_OP_Enab
            // 
            this.Panel_Alm_2_A_OP_Enab.Controls.Add(this.RB_Alm_2_A_OP_On);
            this.Panel_Alm_2_A_OP_Enab.Controls.Add(this.RB_Alm_2_A_OP_Off);
            this.Panel_Alm_2_A_OP_Enab.Location = new System.Drawing.Point(6, 267);
            this.Panel_Alm_2_A_OP_Enab.Name = "Panel_Alm_2_A_OP_Enab";
            this.Panel_Alm_2_A_OP_Enab.Size = new System.Drawing.Size(138, 29);
            // 
            // RB_Alm_2_A_OP_On
            // 
            this.RB_Alm_2_A_OP_On.Location = new System.Drawing.Point(6, 3);
            this.RB_Alm_2_A_OP_On.Name = "RB_Alm_2_A_OP_On";
            this.RB_Alm_2_A_OP_On.AutoSize = true;
            this.RB_Alm_2_A_OP_On.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_OP_On.Text = "On";
            // 
            // RB_Alm_2_A_OP_Off
            // 
            this.RB_Alm_2_A_OP_Off.Location = new System.Drawing.Point(72, 3);
            this.RB_Alm_2_A_OP_Off.Name = "RB_Alm_2_A_OP_Off";
            this.RB_Alm_2_A_OP_Off.AutoSize = true;
            this.RB_Alm_2_A_OP_Off.Size = new System.Drawing.Size(60, 20);
            this.RB_Alm_2_A_OP_Off.Text = "Off";
            // 
            // TabPageAout
            // 
            this.TabPageAout.Controls.Add(this.CB_AO_A_Enab);
            this.TabPageAout.Controls.Add(this.GB_AO_M);
            this.TabPageAout.Controls.Add(this.GB_AO_R);
            this.TabPageAout.Name = "TabPageAout";
            this.TabPageAout.Text = "Output";
            // 
            // CB_AO_A_Enab
            // 
            this.CB_AO_A_Enab.Location = new System.Drawing.Point(6, 6);
            this.CB_AO_A_Enab.Name = "CB_AO_A_Enab";
            this.CB_AO_A_Enab.AutoSize = true;
            this.CB_AO_A_Enab.Size = new System.Drawing.Size(66, 20);
            this.CB_AO_A_Enab.Text = "Enable";
            // 
            // GB_AO_M
            // 
            this.GB_AO_M.Controls.Add(this.RB_AO_M_4to20);
            this.GB_AO_M.Controls.Add(this.RB_AO_M_0to20);
            this.GB_AO_M.Location = new System.Drawing.Point(6, 32);
            this.GB_AO_M.Name = "GB_AO_M";
            this.GB_AO_M.Size = new System.Drawing.Size(164, 44);
            this.GB_AO_M.Text = "Mode";
            // 
            // RB_AO_M_4to20
            // 
            this.RB_AO_M_4to20.Location = new System.Drawing.Point(6, 18);
            this.RB_AO_M_4to20.Name = "RB_AO_M_4to20";
            this.RB_AO_M_4to20.AutoSize = true;
            this.RB_AO_M_4to20.Size = new System.Drawing.Size(73, 20);
            this.RB_AO_M_4to20.Text = "4-20 mA";
            // 
            // RB_AO_M_0to20
            // 
            this.RB_AO_M_0to20.Location = new System.Drawing.Point(85, 18);
            this.RB_AO_M_0to20.Name = "RB_AO_M_0to20";
            this.RB_AO_M_0to20.AutoSize = true;
            this.RB_AO_M_0to20.Size = new System.Drawing.Size(73, 20);
            this.RB_AO_M_0to20.Text = "0-20 mA";
            // 
            // GB_AO_R
            // 
            this.GB_AO_R.Controls.Add(this.TB_AO_R_4);
            this.GB_AO_R.Controls.Add(this.TB_AO_R_20);
            this.GB_AO_R.Location = new System.Drawing.Point(6, 82);
            this.GB_AO_R.Name = "GB_AO_R";
            this.GB_AO_R.Size = new System.Drawing.Size(198, 44);
            this.GB_AO_R.Text = "Range";
            // 
            // TB_AO_R_4
            // 
            this.TB_AO_R_4.Location = new System.Drawing.Point(6, 18);
            this.TB_AO_R_4.Name = "TB_AO_R_4";
            this.TB_AO_R_4.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_AO_R_20
            // 
            this.TB_AO_R_20.Location = new System.Drawing.Point(102, 18);
            this.TB_AO_R_20.Name = "TB_AO_R_20";
            this.TB_AO_R_20.Size = new System.Drawing.Size(90, 20);
            // 
            // TabPageResponse
            // 
            this.TabPageResponse.Controls.Add(this.GroupBox11);
            this.TabPageResponse.Controls.Add(this.GroupBox5);
            this.TabPageResponse.Controls.Add(this.GroupBox7);
            this.TabPageResponse.Controls.Add(this.GroupBox4);
            this.TabPageResponse.Controls.Add(this.GroupBox9);
            this.TabPageResponse.Controls.Add(this.GB_Resp_Peak);
            this.TabPageResponse.Name = "TabPageResponse";
            this.TabPageResponse.Text = "Response";
            // 
            // GroupBox11
            // 
            this.GroupBox11.Controls.Add(this.RB_Resp_B_Fast);
            this.GroupBox11.Controls.Add(this.RB_Resp_B_Medium);
            this.GroupBox11.Controls.Add(this.RB_Resp_B_Slow);
            this.GroupBox11.Controls.Add(this.RB_Resp_B_VSlow);
            this.GroupBox11.Location = new System.Drawing.Point(6, 6);
            this.GroupBox11.Name = "GroupBox11";
            this.GroupBox11.Size = new System.Drawing.Size(303, 44);
            this.GroupBox11.Text = "Bar";
            // 
            // RB_Resp_B_Fast
            // 
            this.RB_Resp_B_Fast.Location = new System.Drawing.Point(6, 18);
            this.RB_Resp_B_Fast.Name = "RB_Resp_B_Fast";
            this.RB_Resp_B_Fast.AutoSize = true;
            this.RB_Resp_B_Fast.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_B_Fast.Text = "Fast";
            // 
            // RB_Resp_B_Medium
            // 
            this.RB_Resp_B_Medium.Location = new System.Drawing.Point(72, 18);
            this.RB_Resp_B_Medium.Name = "RB_Resp_B_Medium";
            this.RB_Resp_B_Medium.AutoSize = true;
            this.RB_Resp_B_Medium.Size = new System.Drawing.Size(66, 20);
            this.RB_Resp_B_Medium.Text = "Medium";
            // 
            // RB_Resp_B_Slow
            // 
            this.RB_Resp_B_Slow.Location = new System.Drawing.Point(144, 18);
            this.RB_Resp_B_Slow.Name = "RB_Resp_B_Slow";
            this.RB_Resp_B_Slow.AutoSize = true;
            this.RB_Resp_B_Slow.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_B_Slow.Text = "Slow";
            // 
            // RB_Resp_B_VSlow
            // 
            this.RB_Resp_B_VSlow.Location = new System.Drawing.Point(210, 18);
            this.RB_Resp_B_VSlow.Name = "RB_Resp_B_VSlow";
            this.RB_Resp_B_VSlow.AutoSize = true;
            this.RB_Resp_B_VSlow.Size = new System.Drawing.Size(87, 20);
            this.RB_Resp_B_VSlow.Text = "Very slow";
            // 
            // GroupBox5
            // 
            this.GroupBox5.Controls.Add(this.RB_Resp_D_Fast);
            this.GroupBox5.Controls.Add(this.RB_Resp_D_Medium);
            this.GroupBox5.Controls.Add(this.RB_Resp_D_Slow);
            this.GroupBox5.Controls.Add(this.RB_Resp_D_Vslow);
            this.GroupBox5.Location = new System.Drawing.Point(6, 56);
            this.GroupBox5.Name = "GroupBox5";
            this.GroupBox5.Size = new System.Drawing.Size(303, 44);
            this.GroupBox5.Text = "Digits";
            // 
            // RB_Resp_D_Fast
            // 
            this.RB_Resp_D_Fast.Location = new System.Drawing.Point(6, 18);
            this.RB_Resp_D_Fast.Name = "RB_Resp_D_Fast";
            this.RB_Resp_D_Fast.AutoSize = true;
            this.RB_Resp_D_Fast.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_D_Fast.Text = "Fast";
            // 
            // RB_Resp_D_Medium
            // 
            this.RB_Resp_D_Medium.Location = new System.Drawing.Point(72, 18);
            this.RB_Resp_D_Medium.Name = "RB_Resp_D_Medium";
            this.RB_Resp_D_Medium.AutoSize = true;
            this.RB_Resp_D_Medium.Size = new System.Drawing.Size(66, 20);
            this.RB_Resp_D_Medium.Text = "Medium";
            // 
            // RB_Resp_D_Slow
            // 
            this.RB_Resp_D_Slow.Location = new System.Drawing.Point(144, 18);
            this.RB_Resp_D_Slow.Name = "RB_Resp_D_Slow";
            this.RB_Resp_D_Slow.AutoSize = true;
            this.RB_Resp_D_Slow.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_D_Slow.Text = "Slow";
            // 
            // RB_Resp_D_Vslow
            // 
            this.RB_Resp_D_Vslow.Location = new System.Drawing.Point(210, 18);
            this.RB_Resp_D_Vslow.Name = "RB_Resp_D_Vslow";
            this.RB_Resp_D_Vslow.AutoSize = true;
            this.RB_Resp_D_Vslow.Size = new System.Drawing.Size(87, 20);
            this.RB_Resp_D_Vslow.Text = "Very slow";
            // 
            // GroupBox7
            // 
            this.GroupBox7.Controls.Add(this.RB_Resp_Alm_Fast);
            this.GroupBox7.Controls.Add(this.RB_Resp_Alm_Medium);
            this.GroupBox7.Controls.Add(this.RB_Resp_Alm_Slow);
            this.GroupBox7.Controls.Add(this.RB_Resp_Alm_VSlow);
            this.GroupBox7.Location = new System.Drawing.Point(6, 106);
            this.GroupBox7.Name = "GroupBox7";
            this.GroupBox7.Size = new System.Drawing.Size(303, 44);
            this.GroupBox7.Text = "Alarms";
            // 
            // RB_Resp_Alm_Fast
            // 
            this.RB_Resp_Alm_Fast.Location = new System.Drawing.Point(6, 18);
            this.RB_Resp_Alm_Fast.Name = "RB_Resp_Alm_Fast";
            this.RB_Resp_Alm_Fast.AutoSize = true;
            this.RB_Resp_Alm_Fast.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Alm_Fast.Text = "Fast";
            // 
            // RB_Resp_Alm_Medium
            // 
            this.RB_Resp_Alm_Medium.Location = new System.Drawing.Point(72, 18);
            this.RB_Resp_Alm_Medium.Name = "RB_Resp_Alm_Medium";
            this.RB_Resp_Alm_Medium.AutoSize = true;
            this.RB_Resp_Alm_Medium.Size = new System.Drawing.Size(66, 20);
            this.RB_Resp_Alm_Medium.Text = "Medium";
            // 
            // RB_Resp_Alm_Slow
            // 
            this.RB_Resp_Alm_Slow.Location = new System.Drawing.Point(144, 18);
            this.RB_Resp_Alm_Slow.Name = "RB_Resp_Alm_Slow";
            this.RB_Resp_Alm_Slow.AutoSize = true;
            this.RB_Resp_Alm_Slow.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Alm_Slow.Text = "Slow";
            // 
            // RB_Resp_Alm_VSlow
            // 
            this.RB_Resp_Alm_VSlow.Location = new System.Drawing.Point(210, 18);
            this.RB_Resp_Alm_VSlow.Name = "RB_Resp_Alm_VSlow";
            this.RB_Resp_Alm_VSlow.AutoSize = true;
            this.RB_Resp_Alm_VSlow.Size = new System.Drawing.Size(87, 20);
            this.RB_Resp_Alm_VSlow.Text = "Very slow";
            // 
            // GroupBox4
            // 
            this.GroupBox4.Controls.Add(this.RB_Resp_Dac_Fast);
            this.GroupBox4.Controls.Add(this.RB_Resp_Dac_Medium);
            this.GroupBox4.Controls.Add(this.RB_Resp_Dac_Slow);
            this.GroupBox4.Controls.Add(this.RB_Resp_Dac_VSlow);
            this.GroupBox4.Location = new System.Drawing.Point(6, 156);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(303, 44);
            this.GroupBox4.Text = "Output";
            // 
            // RB_Resp_Dac_Fast
            // 
            this.RB_Resp_Dac_Fast.Location = new System.Drawing.Point(6, 18);
            this.RB_Resp_Dac_Fast.Name = "RB_Resp_Dac_Fast";
            this.RB_Resp_Dac_Fast.AutoSize = true;
            this.RB_Resp_Dac_Fast.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Dac_Fast.Text = "Fast";
            // 
            // RB_Resp_Dac_Medium
            // 
            this.RB_Resp_Dac_Medium.Location = new System.Drawing.Point(72, 18);
            this.RB_Resp_Dac_Medium.Name = "RB_Resp_Dac_Medium";
            this.RB_Resp_Dac_Medium.AutoSize = true;
            this.RB_Resp_Dac_Medium.Size = new System.Drawing.Size(66, 20);
            this.RB_Resp_Dac_Medium.Text = "Medium";
            // 
            // RB_Resp_Dac_Slow
            // 
            this.RB_Resp_Dac_Slow.Location = new System.Drawing.Point(144, 18);
            this.RB_Resp_Dac_Slow.Name = "RB_Resp_Dac_Slow";
            this.RB_Resp_Dac_Slow.AutoSize = true;
            this.RB_Resp_Dac_Slow.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Dac_Slow.Text = "Slow";
            // 
            // RB_Resp_Dac_VSlow
            // 
            this.RB_Resp_Dac_VSlow.Location = new System.Drawing.Point(210, 18);
            this.RB_Resp_Dac_VSlow.Name = "RB_Resp_Dac_VSlow";
            this.RB_Resp_Dac_VSlow.AutoSize = true;
            this.RB_Resp_Dac_VSlow.Size = new System.Drawing.Size(87, 20);
            this.RB_Resp_Dac_VSlow.Text = "Very slow";
            // 
            // GroupBox9
            // 
            this.GroupBox9.Controls.Add(this.RB_Resp_Mod_Fast);
            this.GroupBox9.Controls.Add(this.RB_Resp_Mod_Medium);
            this.GroupBox9.Controls.Add(this.RB_Resp_Mod_Slow);
            this.GroupBox9.Controls.Add(this.RB_Resp_Mod_VSlow);
            this.GroupBox9.Location = new System.Drawing.Point(6, 206);
            this.GroupBox9.Name = "GroupBox9";
            this.GroupBox9.Size = new System.Drawing.Size(303, 44);
            this.GroupBox9.Text = "Modbus";
            // 
            // RB_Resp_Mod_Fast
            // 
            this.RB_Resp_Mod_Fast.Location = new System.Drawing.Point(6, 18);
            this.RB_Resp_Mod_Fast.Name = "RB_Resp_Mod_Fast";
            this.RB_Resp_Mod_Fast.AutoSize = true;
            this.RB_Resp_Mod_Fast.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Mod_Fast.Text = "Fast";
            // 
            // RB_Resp_Mod_Medium
            // 
            this.RB_Resp_Mod_Medium.Location = new System.Drawing.Point(72, 18);
            this.RB_Resp_Mod_Medium.Name = "RB_Resp_Mod_Medium";
            this.RB_Resp_Mod_Medium.AutoSize = true;
            this.RB_Resp_Mod_Medium.Size = new System.Drawing.Size(66, 20);
            this.RB_Resp_Mod_Medium.Text = "Medium";
            // 
            // RB_Resp_Mod_Slow
            // 
            this.RB_Resp_Mod_Slow.Location = new System.Drawing.Point(144, 18);
            this.RB_Resp_Mod_Slow.Name = "RB_Resp_Mod_Slow";
            this.RB_Resp_Mod_Slow.AutoSize = true;
            this.RB_Resp_Mod_Slow.Size = new System.Drawing.Size(60, 20);
            this.RB_Resp_Mod_Slow.Text = "Slow";
            // 
            // RB_Resp_Mod_VSlow
            // 
            this.RB_Resp_Mod_VSlow.Location = new System.Drawing.Point(210, 18);
            this.RB_Resp_Mod_VSlow.Name = "RB_Resp_Mod_VSlow";
            this.RB_Resp_Mod_VSlow.AutoSize = true;
            this.RB_Resp_Mod_VSlow.Size = new System.Drawing.Size(87, 20);
            this.RB_Resp_Mod_VSlow.Text = "Very slow";
            // 
            // GB_Resp_Peak
            // 
            this.GB_Resp_Peak.Controls.Add(this.Track_Resp_Peak);
            this.GB_Resp_Peak.Controls.Add(this.Lab_Resp_Peak);
            this.GB_Resp_Peak.Location = new System.Drawing.Point(6, 256);
            this.GB_Resp_Peak.Name = "GB_Resp_Peak";
            this.GB_Resp_Peak.Size = new System.Drawing.Size(298, 69);
            this.GB_Resp_Peak.Text = "Peak";
            // 
            // Track_Resp_Peak
            // 
            this.Track_Resp_Peak.Location = new System.Drawing.Point(6, 18);
            this.Track_Resp_Peak.Name = "Track_Resp_Peak";
            this.Track_Resp_Peak.Size = new System.Drawing.Size(180, 45);
            this.Track_Resp_Peak.Maximum = 8;
            // 
            // Lab_Resp_Peak
            // 
            this.Lab_Resp_Peak.Location = new System.Drawing.Point(192, 18);
            this.Lab_Resp_Peak.Name = "Lab_Resp_Peak";
            this.Lab_Resp_Peak.AutoSize = true;
            this.Lab_Resp_Peak.Size = new System.Drawing.Size(100, 20);
            // 
            // TabPageWarn
            // 
            this.TabPageWarn.Controls.Add(this.GroupBox19);
            this.TabPageWarn.Controls.Add(this.GroupBox21);
            this.TabPageWarn.Controls.Add(this.GroupBox22);
            this.TabPageWarn.Controls.Add(this.GroupBox23);
            this.TabPageWarn.Controls.Add(this.GroupBox24);
            this.TabPageWarn.Controls.Add(this.GroupBox25);
            this.TabPageWarn.Name = "TabPageWarn";
            this.TabPageWarn.Text = "Messages";
            // 
            // GroupBox19
            // 
            this.GroupBox19.Controls.Add(this.CB_Err_Mess_DispMax);
            this.GroupBox19.Controls.Add(this.Lab_Err_Mess_DispMax);
            this.GroupBox19.Location = new System.Drawing.Point(6, 6);
            this.GroupBox19.Name = "GroupBox19";
            this.GroupBox19.Size = new System.Drawing.Size(184, 44);
            this.GroupBox19.Text = "Display max";
            // 
            // CB_Err_Mess_DispMax
            // 
            this.CB_Err_Mess_DispMax.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_DispMax.Name = "CB_Err_Mess_DispMax";
            this.CB_Err_Mess_DispMax.AutoSize = true;
            this.CB_Err_Mess_DispMax.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_DispMax.Text = "Enable";
            // 
            // Lab_Err_Mess_DispMax
            // 
            this.Lab_Err_Mess_DispMax.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_DispMax.Name = "Lab_Err_Mess_DispMax";
            this.Lab_Err_Mess_DispMax.AutoSize = true;
            this.Lab_Err_Mess_DispMax.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox21
            // 
            this.GroupBox21.Controls.Add(this.CB_Err_Mess_DispMin);
            this.GroupBox21.Controls.Add(this.Lab_Err_Mess_DispMin);
            this.GroupBox21.Location = new System.Drawing.Point(6, 56);
            this.GroupBox21.Name = "GroupBox21";
            this.GroupBox21.Size = new System.Drawing.Size(184, 44);
            this.GroupBox21.Text = "Display min";
            // 
            // CB_Err_Mess_DispMin
            // 
            this.CB_Err_Mess_DispMin.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_DispMin.Name = "CB_Err_Mess_DispMin";
            this.CB_Err_Mess_DispMin.AutoSize = true;
            this.CB_Err_Mess_DispMin.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_DispMin.Text = "Enable";
            // 
            // Lab_Err_Mess_DispMin
            // 
            this.Lab_Err_Mess_DispMin.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_DispMin.Name = "Lab_Err_Mess_DispMin";
            this.Lab_Err_Mess_DispMin.AutoSize = true;
            this.Lab_Err_Mess_DispMin.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox22
            // 
            this.GroupBox22.Controls.Add(this.CB_Err_Mess_BarMin);
            this.GroupBox22.Controls.Add(this.Lab_Err_Mess_BarMin);
            this.GroupBox22.Location = new System.Drawing.Point(6, 106);
            this.GroupBox22.Name = "GroupBox22";
            this.GroupBox22.Size = new System.Drawing.Size(184, 44);
            this.GroupBox22.Text = "Bar min";
            // 
            // CB_Err_Mess_BarMin
            // 
            this.CB_Err_Mess_BarMin.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_BarMin.Name = "CB_Err_Mess_BarMin";
            this.CB_Err_Mess_BarMin.AutoSize = true;
            this.CB_Err_Mess_BarMin.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_BarMin.Text = "Enable";
            // 
            // Lab_Err_Mess_BarMin
            // 
            this.Lab_Err_Mess_BarMin.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_BarMin.Name = "Lab_Err_Mess_BarMin";
            this.Lab_Err_Mess_BarMin.AutoSize = true;
            this.Lab_Err_Mess_BarMin.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox23
            // 
            this.GroupBox23.Controls.Add(this.CB_Err_Mess_BarMax);
            this.GroupBox23.Controls.Add(this.Lab_Err_Mess_BarMax);
            this.GroupBox23.Location = new System.Drawing.Point(6, 156);
            this.GroupBox23.Name = "GroupBox23";
            this.GroupBox23.Size = new System.Drawing.Size(184, 44);
            this.GroupBox23.Text = "Bar max";
            // 
            // CB_Err_Mess_BarMax
            // 
            this.CB_Err_Mess_BarMax.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_BarMax.Name = "CB_Err_Mess_BarMax";
            this.CB_Err_Mess_BarMax.AutoSize = true;
            this.CB_Err_Mess_BarMax.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_BarMax.Text = "Enable";
            // 
            // Lab_Err_Mess_BarMax
            // 
            this.Lab_Err_Mess_BarMax.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_BarMax.Name = "Lab_Err_Mess_BarMax";
            this.Lab_Err_Mess_BarMax.AutoSize = true;
            this.Lab_Err_Mess_BarMax.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox24
            // 
            this.GroupBox24.Controls.Add(this.CB_Err_Mess_LinMin);
            this.GroupBox24.Controls.Add(this.Lab_Err_Mess_LinMin);
            this.GroupBox24.Location = new System.Drawing.Point(6, 206);
            this.GroupBox24.Name = "GroupBox24";
            this.GroupBox24.Size = new System.Drawing.Size(184, 44);
            this.GroupBox24.Text = "Linearisation min";
            // 
            // CB_Err_Mess_LinMin
            // 
            this.CB_Err_Mess_LinMin.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_LinMin.Name = "CB_Err_Mess_LinMin";
            this.CB_Err_Mess_LinMin.AutoSize = true;
            this.CB_Err_Mess_LinMin.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_LinMin.Text = "Enable";
            // 
            // Lab_Err_Mess_LinMin
            // 
            this.Lab_Err_Mess_LinMin.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_LinMin.Name = "Lab_Err_Mess_LinMin";
            this.Lab_Err_Mess_LinMin.AutoSize = true;
            this.Lab_Err_Mess_LinMin.Size = new System.Drawing.Size(100, 20);
            // 
            // GroupBox25
            // 
            this.GroupBox25.Controls.Add(this.CB_Err_Mess_LinMax);
            this.GroupBox25.Controls.Add(this.Lab_Err_Mess_LinMax);
            this.GroupBox25.Location = new System.Drawing.Point(6, 256);
            this.GroupBox25.Name = "GroupBox25";
            this.GroupBox25.Size = new System.Drawing.Size(184, 44);
            this.GroupBox25.Text = "Linearisation max";
            // 
            // CB_Err_Mess_LinMax
            // 
            this.CB_Err_Mess_LinMax.Location = new System.Drawing.Point(6, 18);
            this.CB_Err_Mess_LinMax.Name = "CB_Err_Mess_LinMax";
            this.CB_Err_Mess_LinMax.AutoSize = true;
            this.CB_Err_Mess_LinMax.Size = new System.Drawing.Size(66, 20);
            this.CB_Err_Mess_LinMax.Text = "Enable";
            // 
            // Lab_Err_Mess_LinMax
            // 
            this.Lab_Err_Mess_LinMax.Location = new System.Drawing.Point(78, 18);
            this.Lab_Err_Mess_LinMax.Name = "Lab_Err_Mess_LinMax";
            this.Lab_Err_Mess_LinMax.AutoSize = true;
            this.Lab_Err_Mess_LinMax.Size = new System.Drawing.Size(100, 20);
            // 
            // TabPageModbusRTU
            // 
            this.TabPageModbusRTU.Controls.Add(this.GroupBox27);
            this.TabPageModbusRTU.Controls.Add(this.GroupBox28);
            this.TabPageModbusRTU.Controls.Add(this.GroupBox29);
            this.TabPageModbusRTU.Name = "TabPageModbusRTU";
            this.TabPageModbusRTU.Text = "Modbus RTU";
            // 
            // GroupBox27
            // 
            this.GroupBox27.Controls.Add(this.TB_Mod_Rtu_SlaveID);
            this.GroupBox27.Location = new System.Drawing.Point(6, 6);
            this.GroupBox27.Name = "GroupBox27";
            this.GroupBox27.Size = new System.Drawing.Size(102, 44);
            this.GroupBox27.Text = "Slave ID";
            // 
            // TB_Mod_Rtu_SlaveID
            // 
            this.TB_Mod_Rtu_SlaveID.Location = new System.Drawing.Point(6, 18);
            this.TB_Mod_Rtu_SlaveID.Name = "TB_Mod_Rtu_SlaveID";
            this.TB_Mod_Rtu_SlaveID.Size = new System.Drawing.Size(90, 20);
            // 
            // GroupBox28
            // 
            this.GroupBox28.Controls.Add(this.LB_Mod_Rtu_BaudRate);
            this.GroupBox28.Location = new System.Drawing.Point(6, 56);
            this.GroupBox28.Name = "GroupBox28";
            this.GroupBox28.Size = new System.Drawing.Size(162, 119);
            this.GroupBox28.Text = "Baud rate";
            // 
            // LB_Mod_Rtu_BaudRate
            // 
            this.LB_Mod_Rtu_BaudRate.Location = new System.Drawing.Point(6, 18);
            this.LB_Mod_Rtu_BaudRate.Name = "LB_Mod_Rtu_BaudRate";
            this.LB_Mod_Rtu_BaudRate.Size = new System.Drawing.Size(150, 95);
            this.LB_Mod_Rtu_BaudRate.Items.AddRange(new object[] {"4800", "9600", "14400", "19200", "24000", "28800", "33600", "38400", "43200", "48000", "52800", "57600", "62400", "67200", "72000", "76800", "81600", "86400", "91200", "96000", "100800", "105600", "110400", "115200", "120000", "124800", "129600", "134400", "139200", "144000", "148800", "153600", "158400", "163200", "168000", "172800", "177600", "182400", "187200", "192000"});
            // 
            // GroupBox29
            // 
            this.GroupBox29.Controls.Add(this.LB_Mod_Rtu_Parity);
            this.GroupBox29.Location = new System.Drawing.Point(6, 181);
            this.GroupBox29.Name = "GroupBox29";
            this.GroupBox29.Size = new System.Drawing.Size(162, 119);
            this.GroupBox29.Text = "Parity";
            // 
            // LB_Mod_Rtu_Parity
            // 
            this.LB_Mod_Rtu_Parity.Location = new System.Drawing.Point(6, 18);
            this.LB_Mod_Rtu_Parity.Name = "LB_Mod_Rtu_Parity";
            this.LB_Mod_Rtu_Parity.Size = new System.Drawing.Size(150, 95);
            this.LB_Mod_Rtu_Parity.Items.AddRange(new object[] {"2 Stop - No Parity", "1 Stop - Even Parity", "1 Stop - Odd Parity"});
            // 
            // TabPageModbusTcp
            // 
            this.TabPageModbusTcp.Controls.Add(this.GroupBox12);
            this.TabPageModbusTcp.Controls.Add(this.GroupBox17);
            this.TabPageModbusTcp.Controls.Add(this.GroupBox26);
            this.TabPageModbusTcp.Controls.Add(this.GB_Mod_Tcp_Cur);
            this.TabPageModbusTcp.Name = "TabPageModbusTcp";
            this.TabPageModbusTcp.Text = "Modbus TCP";
            // 
            // GroupBox12
            // 
            this.GroupBox12.Controls.Add(this.RB_Mod_En_Enable);
            this.GroupBox12.Controls.Add(this.RB_Mod_En_Disable);
            this.GroupBox12.Location = new System.Drawing.Point(6, 6);
            this.GroupBox12.Name = "GroupBox12";
            this.GroupBox12.Size = new System.Drawing.Size(157, 44);
            this.GroupBox12.Text = "Modbus TCP";
            // 
            // RB_Mod_En_Enable
            // 
            this.RB_Mod_En_Enable.Location = new System.Drawing.Point(6, 18);
            this.RB_Mod_En_Enable.Name = "RB_Mod_En_Enable";
            this.RB_Mod_En_Enable.AutoSize = true;
            this.RB_Mod_En_Enable.Size = new System.Drawing.Size(66, 20);
            this.RB_Mod_En_Enable.Text = "Enable";
            // 
            // RB_Mod_En_Disable
            // 
            this.RB_Mod_En_Disable.Location = new System.Drawing.Point(78, 18);
            this.RB_Mod_En_Disable.Name = "RB_Mod_En_Disable";
            this.RB_Mod_En_Disable.AutoSize = true;
            this.RB_Mod_En_Disable.Size = new System.Drawing.Size(73, 20);
            this.RB_Mod_En_Disable.Text = "Disable";
            // 
            // GroupBox17
            // 
            this.GroupBox17.Controls.Add(this.RB_Mod_Tcp_DHCP_Enable);
            this.GroupBox17.Controls.Add(this.RB_Mod_Tcp_DHCP_Disable);
            this.GroupBox17.Location = new System.Drawing.Point(6, 56);
            this.GroupBox17.Name = "GroupBox17";
            this.GroupBox17.Size = new System.Drawing.Size(157, 44);
            this.GroupBox17.Text = "DHCP";
            // 
            // RB_Mod_Tcp_DHCP_Enable
            // 
            this.RB_Mod_Tcp_DHCP_Enable.Location = new System.Drawing.Point(6, 18);
            this.RB_Mod_Tcp_DHCP_Enable.Name = "RB_Mod_Tcp_DHCP_Enable";
            this.RB_Mod_Tcp_DHCP_Enable.AutoSize = true;
            this.RB_Mod_Tcp_DHCP_Enable.Size = new System.Drawing.Size(66, 20);
            this.RB_Mod_Tcp_DHCP_Enable.Text = "Enable";
            // 
            // RB_Mod_Tcp_DHCP_Disable
            // 
            this.RB_Mod_Tcp_DHCP_Disable.Location = new System.Drawing.Point(78, 18);
            this.RB_Mod_Tcp_DHCP_Disable.Name = "RB_Mod_Tcp_DHCP_Disable";
            this.RB_Mod_Tcp_DHCP_Disable.AutoSize = true;
            this.RB_Mod_Tcp_DHCP_Disable.Size = new System.Drawing.Size(73, 20);
            this.RB_Mod_Tcp_DHCP_Disable.Text = "Disable";
            // 
            // GroupBox26
            // 
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_IP_1);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_IP_2);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_IP_3);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_IP_4);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_SM_1);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_SM_2);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_SM_3);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_SM_4);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_GW_1);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_GW_2);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_GW_3);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_GW_4);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS1_1);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS1_2);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS1_3);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS1_4);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS2_1);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS2_2);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS2_3);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_DNS2_4);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_Host);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_IF);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_MB_Adr);
            this.GroupBox26.Controls.Add(this.TB_Mod_Tcp_Static_MB_Timeout);
            this.GroupBox26.Location = new System.Drawing.Point(6, 106);
            this.GroupBox26.Name = "GroupBox26";
            this.GroupBox26.Size = new System.Drawing.Size(198, 226);
            this.GroupBox26.Text = "Settings";
            // 
            // TB_Mod_Tcp_Static_IP_1
            // 
            this.TB_Mod_Tcp_Static_IP_1.Location = new System.Drawing.Point(6, 18);
            this.TB_Mod_Tcp_Static_IP_1.Name = "TB_Mod_Tcp_Static_IP_1";
            this.TB_Mod_Tcp_Static_IP_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_IP_2
            // 
            this.TB_Mod_Tcp_Static_IP_2.Location = new System.Drawing.Point(52, 18);
            this.TB_Mod_Tcp_Static_IP_2.Name = "TB_Mod_Tcp_Static_IP_2";
            this.TB_Mod_Tcp_Static_IP_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_IP_3
            // 
            this.TB_Mod_Tcp_Static_IP_3.Location = new System.Drawing.Point(98, 18);
            this.TB_Mod_Tcp_Static_IP_3.Name = "TB_Mod_Tcp_Static_IP_3";
            this.TB_Mod_Tcp_Static_IP_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_IP_4
            // 
            this.TB_Mod_Tcp_Static_IP_4.Location = new System.Drawing.Point(144, 18);
            this.TB_Mod_Tcp_Static_IP_4.Name = "TB_Mod_Tcp_Static_IP_4";
            this.TB_Mod_Tcp_Static_IP_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_SM_1
            // 
            this.TB_Mod_Tcp_Static_SM_1.Location = new System.Drawing.Point(6, 44);
            this.TB_Mod_Tcp_Static_SM_1.Name = "TB_Mod_Tcp_Static_SM_1";
            this.TB_Mod_Tcp_Static_SM_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_SM_2
            // 
            this.TB_Mod_Tcp_Static_SM_2.Location = new System.Drawing.Point(52, 44);
            this.TB_Mod_Tcp_Static_SM_2.Name = "TB_Mod_Tcp_Static_SM_2";
            this.TB_Mod_Tcp_Static_SM_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_SM_3
            // 
            this.TB_Mod_Tcp_Static_SM_3.Location = new System.Drawing.Point(98, 44);
            this.TB_Mod_Tcp_Static_SM_3.Name = "TB_Mod_Tcp_Static_SM_3";
            this.TB_Mod_Tcp_Static_SM_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_SM_4
            // 
            this.TB_Mod_Tcp_Static_SM_4.Location = new System.Drawing.Point(144, 44);
            this.TB_Mod_Tcp_Static_SM_4.Name = "TB_Mod_Tcp_Static_SM_4";
            this.TB_Mod_Tcp_Static_SM_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_GW_1
            // 
            this.TB_Mod_Tcp_Static_GW_1.Location = new System.Drawing.Point(6, 70);
            this.TB_Mod_Tcp_Static_GW_1.Name = "TB_Mod_Tcp_Static_GW_1";
            this.TB_Mod_Tcp_Static_GW_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_GW_2
            // 
            this.TB_Mod_Tcp_Static_GW_2.Location = new System.Drawing.Point(52, 70);
            this.TB_Mod_Tcp_Static_GW_2.Name = "TB_Mod_Tcp_Static_GW_2";
            this.TB_Mod_Tcp_Static_GW_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_GW_3
            // 
            this.TB_Mod_Tcp_Static_GW_3.Location = new System.Drawing.Point(98, 70);
            this.TB_Mod_Tcp_Static_GW_3.Name = "TB_Mod_Tcp_Static_GW_3";
            this.TB_Mod_Tcp_Static_GW_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_GW_4
            // 
            this.TB_Mod_Tcp_Static_GW_4.Location = new System.Drawing.Point(144, 70);
            this.TB_Mod_Tcp_Static_GW_4.Name = "TB_Mod_Tcp_Static_GW_4";
            this.TB_Mod_Tcp_Static_GW_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS1_1
            // 
            this.TB_Mod_Tcp_Static_DNS1_1.Location = new System.Drawing.Point(6, 96);
            this.TB_Mod_Tcp_Static_DNS1_1.Name = "TB_Mod_Tcp_Static_DNS1_1";
            this.TB_Mod_Tcp_Static_DNS1_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS1_2
            // 
            this.TB_Mod_Tcp_Static_DNS1_2.Location = new System.Drawing.Point(52, 96);
            this.TB_Mod_Tcp_Static_DNS1_2.Name = "TB_Mod_Tcp_Static_DNS1_2";
            this.TB_Mod_Tcp_Static_DNS1_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS1_3
            // 
            this.TB_Mod_Tcp_Static_DNS1_3.Location = new System.Drawing.Point(98, 96);
            this.TB_Mod_Tcp_Static_DNS1_3.Name = "TB_Mod_Tcp_Static_DNS1_3";
            this.TB_Mod_Tcp_Static_DNS1_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS1_4
            // 
            this.TB_Mod_Tcp_Static_DNS1_4.Location = new System.Drawing.Point(144, 96);
            this.TB_Mod_Tcp_Static_DNS1_4.Name = "TB_Mod_Tcp_Static_DNS1_4";
            this.TB_Mod_Tcp_Static_DNS1_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS2_1
            // 
            this.TB_Mod_Tcp_Static_DNS2_1.Location = new System.Drawing.Point(6, 122);
            this.TB_Mod_Tcp_Static_DNS2_1.Name = "TB_Mod_Tcp_Static_DNS2_1";
            this.TB_Mod_Tcp_Static_DNS2_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS2_2
            // 
            this.TB_Mod_Tcp_Static_DNS2_2.Location = new System.Drawing.Point(52, 122);
            this.TB_Mod_Tcp_Static_DNS2_2.Name = "TB_Mod_Tcp_Static_DNS2_2";
            this.TB_Mod_Tcp_Static_DNS2_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS2_3
            // 
            this.TB_Mod_Tcp_Static_DNS2_3.Location = new System.Drawing.Point(98, 122);
            this.TB_Mod_Tcp_Static_DNS2_3.Name = "TB_Mod_Tcp_Static_DNS2_3";
            this.TB_Mod_Tcp_Static_DNS2_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_DNS2_4
            // 
            this.TB_Mod_Tcp_Static_DNS2_4.Location = new System.Drawing.Point(144, 122);
            this.TB_Mod_Tcp_Static_DNS2_4.Name = "TB_Mod_Tcp_Static_DNS2_4";
            this.TB_Mod_Tcp_Static_DNS2_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Static_Host
            // 
            this.TB_Mod_Tcp_Static_Host.Location = new System.Drawing.Point(6, 148);
            this.TB_Mod_Tcp_Static_Host.Name = "TB_Mod_Tcp_Static_Host";
            this.TB_Mod_Tcp_Static_Host.Size = new System.Drawing.Size(120, 20);
            // 
            // TB_Mod_Tcp_Static_IF
            // 
            this.TB_Mod_Tcp_Static_IF.Location = new System.Drawing.Point(6, 174);
            this.TB_Mod_Tcp_Static_IF.Name = "TB_Mod_Tcp_Static_IF";
            this.TB_Mod_Tcp_Static_IF.Size = new System.Drawing.Size(120, 20);
            // 
            // TB_Mod_Tcp_Static_MB_Adr
            // 
            this.TB_Mod_Tcp_Static_MB_Adr.Location = new System.Drawing.Point(6, 200);
            this.TB_Mod_Tcp_Static_MB_Adr.Name = "TB_Mod_Tcp_Static_MB_Adr";
            this.TB_Mod_Tcp_Static_MB_Adr.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Mod_Tcp_Static_MB_Timeout
            // 
            this.TB_Mod_Tcp_Static_MB_Timeout.Location = new System.Drawing.Point(102, 200);
            this.TB_Mod_Tcp_Static_MB_Timeout.Name = "TB_Mod_Tcp_Static_MB_Timeout";
            this.TB_Mod_Tcp_Static_MB_Timeout.Size = new System.Drawing.Size(90, 20);
            // 
            // GB_Mod_Tcp_Cur
            // 
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_IP_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_IP_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_IP_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_IP_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_SM_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_SM_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_SM_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_SM_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_5);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MAC_6);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_GW_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_GW_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_GW_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_GW_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS1_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS1_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS1_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS1_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS2_1);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS2_2);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS2_3);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_DNS2_4);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_Host);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_IF);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MB_Status);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_MB_Adr);
            this.GB_Mod_Tcp_Cur.Controls.Add(this.TB_Mod_Tcp_Cur_FW);
            this.GB_Mod_Tcp_Cur.Location = new System.Drawing.Point(212, 6);
            this.GB_Mod_Tcp_Cur.Name = "GB_Mod_Tcp_Cur";
            this.GB_Mod_Tcp_Cur.Size = new System.Drawing.Size(282, 278);
            this.GB_Mod_Tcp_Cur.Text = "Current";
            // 
            // TB_Mod_Tcp_Cur_IP_1
            // 
            this.TB_Mod_Tcp_Cur_IP_1.Location = new System.Drawing.Point(6, 18);
            this.TB_Mod_Tcp_Cur_IP_1.Name = "TB_Mod_Tcp_Cur_IP_1";
            this.TB_Mod_Tcp_Cur_IP_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_IP_2
            // 
            this.TB_Mod_Tcp_Cur_IP_2.Location = new System.Drawing.Point(52, 18);
            this.TB_Mod_Tcp_Cur_IP_2.Name = "TB_Mod_Tcp_Cur_IP_2";
            this.TB_Mod_Tcp_Cur_IP_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_IP_3
            // 
            this.TB_Mod_Tcp_Cur_IP_3.Location = new System.Drawing.Point(98, 18);
            this.TB_Mod_Tcp_Cur_IP_3.Name = "TB_Mod_Tcp_Cur_IP_3";
            this.TB_Mod_Tcp_Cur_IP_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_IP_4
            // 
            this.TB_Mod_Tcp_Cur_IP_4.Location = new System.Drawing.Point(144, 18);
            this.TB_Mod_Tcp_Cur_IP_4.Name = "TB_Mod_Tcp_Cur_IP_4";
            this.TB_Mod_Tcp_Cur_IP_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_SM_1
            // 
            this.TB_Mod_Tcp_Cur_SM_1.Location = new System.Drawing.Point(6, 44);
            this.TB_Mod_Tcp_Cur_SM_1.Name = "TB_Mod_Tcp_Cur_SM_1";
            this.TB_Mod_Tcp_Cur_SM_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_SM_2
            // 
            this.TB_Mod_Tcp_Cur_SM_2.Location = new System.Drawing.Point(52, 44);
            this.TB_Mod_Tcp_Cur_SM_2.Name = "TB_Mod_Tcp_Cur_SM_2";
            this.TB_Mod_Tcp_Cur_SM_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_SM_3
            // 
            this.TB_Mod_Tcp_Cur_SM_3.Location = new System.Drawing.Point(98, 44);
            this.TB_Mod_Tcp_Cur_SM_3.Name = "TB_Mod_Tcp_Cur_SM_3";
            this.TB_Mod_Tcp_Cur_SM_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_SM_4
            // 
            this.TB_Mod_Tcp_Cur_SM_4.Location = new System.Drawing.Point(144, 44);
            this.TB_Mod_Tcp_Cur_SM_4.Name = "TB_Mod_Tcp_Cur_SM_4";
            this.TB_Mod_Tcp_Cur_SM_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_1
            // 
            this.TB_Mod_Tcp_Cur_MAC_1.Location = new System.Drawing.Point(6, 70);
            this.TB_Mod_Tcp_Cur_MAC_1.Name = "TB_Mod_Tcp_Cur_MAC_1";
            this.TB_Mod_Tcp_Cur_MAC_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_2
            // 
            this.TB_Mod_Tcp_Cur_MAC_2.Location = new System.Drawing.Point(52, 70);
            this.TB_Mod_Tcp_Cur_MAC_2.Name = "TB_Mod_Tcp_Cur_MAC_2";
            this.TB_Mod_Tcp_Cur_MAC_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_3
            // 
            this.TB_Mod_Tcp_Cur_MAC_3.Location = new System.Drawing.Point(98, 70);
            this.TB_Mod_Tcp_Cur_MAC_3.Name = "TB_Mod_Tcp_Cur_MAC_3";
            this.TB_Mod_Tcp_Cur_MAC_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_4
            // 
            this.TB_Mod_Tcp_Cur_MAC_4.Location = new System.Drawing.Point(144, 70);
            this.TB_Mod_Tcp_Cur_MAC_4.Name = "TB_Mod_Tcp_Cur_MAC_4";
            this.TB_Mod_Tcp_Cur_MAC_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_5
            // 
            this.TB_Mod_Tcp_Cur_MAC_5.Location = new System.Drawing.Point(190, 70);
            this.TB_Mod_Tcp_Cur_MAC_5.Name = "TB_Mod_Tcp_Cur_MAC_5";
            this.TB_Mod_Tcp_Cur_MAC_5.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_MAC_6
            // 
            this.TB_Mod_Tcp_Cur_MAC_6.Location = new System.Drawing.Point(236, 70);
            this.TB_Mod_Tcp_Cur_MAC_6.Name = "TB_Mod_Tcp_Cur_MAC_6";
            this.TB_Mod_Tcp_Cur_MAC_6.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_GW_1
            // 
            this.TB_Mod_Tcp_Cur_GW_1.Location = new System.Drawing.Point(6, 96);
            this.TB_Mod_Tcp_Cur_GW_1.Name = "TB_Mod_Tcp_Cur_GW_1";
            this.TB_Mod_Tcp_Cur_GW_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_GW_2
            // 
            this.TB_Mod_Tcp_Cur_GW_2.Location = new System.Drawing.Point(52, 96);
            this.TB_Mod_Tcp_Cur_GW_2.Name = "TB_Mod_Tcp_Cur_GW_2";
            this.TB_Mod_Tcp_Cur_GW_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_GW_3
            // 
            this.TB_Mod_Tcp_Cur_GW_3.Location = new System.Drawing.Point(98, 96);
            this.TB_Mod_Tcp_Cur_GW_3.Name = "TB_Mod_Tcp_Cur_GW_3";
            this.TB_Mod_Tcp_Cur_GW_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_GW_4
            // 
            this.TB_Mod_Tcp_Cur_GW_4.Location = new System.Drawing.Point(144, 96);
            this.TB_Mod_Tcp_Cur_GW_4.Name = "TB_Mod_Tcp_Cur_GW_4";
            this.TB_Mod_Tcp_Cur_GW_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS1_1
            // 
            this.TB_Mod_Tcp_Cur_DNS1_1.Location = new System.Drawing.Point(6, 122);
            this.TB_Mod_Tcp_Cur_DNS1_1.Name = "TB_Mod_Tcp_Cur_DNS1_1";
            this.TB_Mod_Tcp_Cur_DNS1_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS1_2
            // 
            this.TB_Mod_Tcp_Cur_DNS1_2.Location = new System.Drawing.Point(52, 122);
            this.TB_Mod_Tcp_Cur_DNS1_2.Name = "TB_Mod_Tcp_Cur_DNS1_2";
            this.TB_Mod_Tcp_Cur_DNS1_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS1_3
            // 
            this.TB_Mod_Tcp_Cur_DNS1_3.Location = new System.Drawing.Point(98, 122);
            this.TB_Mod_Tcp_Cur_DNS1_3.Name = "TB_Mod_Tcp_Cur_DNS1_3";
            this.TB_Mod_Tcp_Cur_DNS1_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS1_4
            // 
            this.TB_Mod_Tcp_Cur_DNS1_4.Location = new System.Drawing.Point(144, 122);
            this.TB_Mod_Tcp_Cur_DNS1_4.Name = "TB_Mod_Tcp_Cur_DNS1_4";
            this.TB_Mod_Tcp_Cur_DNS1_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS2_1
            // 
            this.TB_Mod_Tcp_Cur_DNS2_1.Location = new System.Drawing.Point(6, 148);
            this.TB_Mod_Tcp_Cur_DNS2_1.Name = "TB_Mod_Tcp_Cur_DNS2_1";
            this.TB_Mod_Tcp_Cur_DNS2_1.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS2_2
            // 
            this.TB_Mod_Tcp_Cur_DNS2_2.Location = new System.Drawing.Point(52, 148);
            this.TB_Mod_Tcp_Cur_DNS2_2.Name = "TB_Mod_Tcp_Cur_DNS2_2";
            this.TB_Mod_Tcp_Cur_DNS2_2.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS2_3
            // 
            this.TB_Mod_Tcp_Cur_DNS2_3.Location = new System.Drawing.Point(98, 148);
            this.TB_Mod_Tcp_Cur_DNS2_3.Name = "TB_Mod_Tcp_Cur_DNS2_3";
            this.TB_Mod_Tcp_Cur_DNS2_3.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_DNS2_4
            // 
            this.TB_Mod_Tcp_Cur_DNS2_4.Location = new System.Drawing.Point(144, 148);
            this.TB_Mod_Tcp_Cur_DNS2_4.Name = "TB_Mod_Tcp_Cur_DNS2_4";
            this.TB_Mod_Tcp_Cur_DNS2_4.Size = new System.Drawing.Size(40, 20);
            // 
            // TB_Mod_Tcp_Cur_Host
            // 
            this.TB_Mod_Tcp_Cur_Host.Location = new System.Drawing.Point(6, 174);
            this.TB_Mod_Tcp_Cur_Host.Name = "TB_Mod_Tcp_Cur_Host";
            this.TB_Mod_Tcp_Cur_Host.Size = new System.Drawing.Size(120, 20);
            // 
            // TB_Mod_Tcp_Cur_IF
            // 
            this.TB_Mod_Tcp_Cur_IF.Location = new System.Drawing.Point(6, 200);
            this.TB_Mod_Tcp_Cur_IF.Name = "TB_Mod_Tcp_Cur_IF";
            this.TB_Mod_Tcp_Cur_IF.Size = new System.Drawing.Size(120, 20);
            // 
            // TB_Mod_Tcp_Cur_MB_Status
            // 
            this.TB_Mod_Tcp_Cur_MB_Status.Location = new System.Drawing.Point(6, 226);
            this.TB_Mod_Tcp_Cur_MB_Status.Name = "TB_Mod_Tcp_Cur_MB_Status";
            this.TB_Mod_Tcp_Cur_MB_Status.Size = new System.Drawing.Size(120, 20);
            // 
            // TB_Mod_Tcp_Cur_MB_Adr
            // 
            this.TB_Mod_Tcp_Cur_MB_Adr.Location = new System.Drawing.Point(132, 226);
            this.TB_Mod_Tcp_Cur_MB_Adr.Name = "TB_Mod_Tcp_Cur_MB_Adr";
            this.TB_Mod_Tcp_Cur_MB_Adr.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Mod_Tcp_Cur_FW
            // 
            this.TB_Mod_Tcp_Cur_FW.Location = new System.Drawing.Point(6, 252);
            this.TB_Mod_Tcp_Cur_FW.Name = "TB_Mod_Tcp_Cur_FW";
            this.TB_Mod_Tcp_Cur_FW.Size = new System.Drawing.Size(120, 20);
            // 
            // TabPageCal
            // 
            this.TabPageCal.Controls.Add(this.CtrlB_Cal_Rom2Ram);
            this.TabPageCal.Controls.Add(this.CtrlB_Cal_ReadCal);
            this.TabPageCal.Controls.Add(this.CtrlB_Cal_WriteCal);
            this.TabPageCal.Controls.Add(this.CtrlB_Cal_Ram2Rom);
            this.TabPageCal.Controls.Add(this.GroupBox30);
            this.TabPageCal.Controls.Add(this.GroupBox31);
            this.TabPageCal.Controls.Add(this.GroupBox32);
            this.TabPageCal.Name = "TabPageCal";
            this.TabPageCal.Text = "Calibration";
            // 
            // CtrlB_Cal_Rom2Ram
            // 
            this.CtrlB_Cal_Rom2Ram.Location = new System.Drawing.Point(6, 6);
            this.CtrlB_Cal_Rom2Ram.Name = "CtrlB_Cal_Rom2Ram";
            this.CtrlB_Cal_Rom2Ram.Size = new System.Drawing.Size(130, 24);
            this.CtrlB_Cal_Rom2Ram.Text = "Cal ROM>>>RAM";
            // 
            // CtrlB_Cal_ReadCal
            // 
            this.CtrlB_Cal_ReadCal.Location = new System.Drawing.Point(142, 6);
            this.CtrlB_Cal_ReadCal.Name = "CtrlB_Cal_ReadCal";
            this.CtrlB_Cal_ReadCal.Size = new System.Drawing.Size(130, 24);
            this.CtrlB_Cal_ReadCal.Text = "Read Calibration";
            this.CtrlB_Cal_ReadCal.Enabled = false;
            // 
            // CtrlB_Cal_WriteCal
            // 
            this.CtrlB_Cal_WriteCal.Location = new System.Drawing.Point(278, 6);
            this.CtrlB_Cal_WriteCal.Name = "CtrlB_Cal_WriteCal";
            this.CtrlB_Cal_WriteCal.Size = new System.Drawing.Size(130, 24);
            this.CtrlB_Cal_WriteCal.Text = "Write Calibration";
            this.CtrlB_Cal_WriteCal.Enabled = false;
            // 
            // CtrlB_Cal_Ram2Rom
            // 
            this.CtrlB_Cal_Ram2Rom.Location = new System.Drawing.Point(414, 6);
            this.CtrlB_Cal_Ram2Rom.Name = "CtrlB_Cal_Ram2Rom";
            this.CtrlB_Cal_Ram2Rom.Size = new System.Drawing.Size(130, 24);
            this.CtrlB_Cal_Ram2Rom.Text = "Cal RAM>>>ROM";
            this.CtrlB_Cal_Ram2Rom.Enabled = false;
            // 
            // GroupBox30
            // 
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_Ugain);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_Uoffset);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_IgainL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_IoffsetL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_IgainN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_IoffsetN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_PscaleL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_PoffsetL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_QscaleL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_QoffsetL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_PscaleN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_PoffsetN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_QscaleN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_QoffsetN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_SscaleL);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_SscaleN);
            this.GroupBox30.Controls.Add(this.TB_Cal_AC_MMode);
            this.GroupBox30.Location = new System.Drawing.Point(6, 36);
            this.GroupBox30.Name = "GroupBox30";
            this.GroupBox30.Size = new System.Drawing.Size(198, 252);
            this.GroupBox30.Text = "AC";
            // 
            // TB_Cal_AC_Ugain
            // 
            this.TB_Cal_AC_Ugain.Location = new System.Drawing.Point(6, 18);
            this.TB_Cal_AC_Ugain.Name = "TB_Cal_AC_Ugain";
            this.TB_Cal_AC_Ugain.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_Uoffset
            // 
            this.TB_Cal_AC_Uoffset.Location = new System.Drawing.Point(102, 18);
            this.TB_Cal_AC_Uoffset.Name = "TB_Cal_AC_Uoffset";
            this.TB_Cal_AC_Uoffset.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_IgainL
            // 
            this.TB_Cal_AC_IgainL.Location = new System.Drawing.Point(6, 44);
            this.TB_Cal_AC_IgainL.Name = "TB_Cal_AC_IgainL";
            this.TB_Cal_AC_IgainL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_IoffsetL
            // 
            this.TB_Cal_AC_IoffsetL.Location = new System.Drawing.Point(102, 44);
            this.TB_Cal_AC_IoffsetL.Name = "TB_Cal_AC_IoffsetL";
            this.TB_Cal_AC_IoffsetL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_IgainN
            // 
            this.TB_Cal_AC_IgainN.Location = new System.Drawing.Point(6, 70);
            this.TB_Cal_AC_IgainN.Name = "TB_Cal_AC_IgainN";
            this.TB_Cal_AC_IgainN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_IoffsetN
            // 
            this.TB_Cal_AC_IoffsetN.Location = new System.Drawing.Point(102, 70);
            this.TB_Cal_AC_IoffsetN.Name = "TB_Cal_AC_IoffsetN";
            this.TB_Cal_AC_IoffsetN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_PscaleL
            // 
            this.TB_Cal_AC_PscaleL.Location = new System.Drawing.Point(6, 96);
            this.TB_Cal_AC_PscaleL.Name = "TB_Cal_AC_PscaleL";
            this.TB_Cal_AC_PscaleL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_PoffsetL
            // 
            this.TB_Cal_AC_PoffsetL.Location = new System.Drawing.Point(102, 96);
            this.TB_Cal_AC_PoffsetL.Name = "TB_Cal_AC_PoffsetL";
            this.TB_Cal_AC_PoffsetL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_QscaleL
            // 
            this.TB_Cal_AC_QscaleL.Location = new System.Drawing.Point(6, 122);
            this.TB_Cal_AC_QscaleL.Name = "TB_Cal_AC_QscaleL";
            this.TB_Cal_AC_QscaleL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_QoffsetL
            // 
            this.TB_Cal_AC_QoffsetL.Location = new System.Drawing.Point(102, 122);
            this.TB_Cal_AC_QoffsetL.Name = "TB_Cal_AC_QoffsetL";
            this.TB_Cal_AC_QoffsetL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_PscaleN
            // 
            this.TB_Cal_AC_PscaleN.Location = new System.Drawing.Point(6, 148);
            this.TB_Cal_AC_PscaleN.Name = "TB_Cal_AC_PscaleN";
            this.TB_Cal_AC_PscaleN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_PoffsetN
            // 
            this.TB_Cal_AC_PoffsetN.Location = new System.Drawing.Point(102, 148);
            this.TB_Cal_AC_PoffsetN.Name = "TB_Cal_AC_PoffsetN";
            this.TB_Cal_AC_PoffsetN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_QscaleN
            // 
            this.TB_Cal_AC_QscaleN.Location = new System.Drawing.Point(6, 174);
            this.TB_Cal_AC_QscaleN.Name = "TB_Cal_AC_QscaleN";
            this.TB_Cal_AC_QscaleN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_QoffsetN
            // 
            this.TB_Cal_AC_QoffsetN.Location = new System.Drawing.Point(102, 174);
            this.TB_Cal_AC_QoffsetN.Name = "TB_Cal_AC_QoffsetN";
            this.TB_Cal_AC_QoffsetN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_SscaleL
            // 
            this.TB_Cal_AC_SscaleL.Location = new System.Drawing.Point(6, 200);
            this.TB_Cal_AC_SscaleL.Name = "TB_Cal_AC_SscaleL";
            this.TB_Cal_AC_SscaleL.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_SscaleN
            // 
            this.TB_Cal_AC_SscaleN.Location = new System.Drawing.Point(102, 200);
            this.TB_Cal_AC_SscaleN.Name = "TB_Cal_AC_SscaleN";
            this.TB_Cal_AC_SscaleN.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_AC_MMode
            // 
            this.TB_Cal_AC_MMode.Location = new System.Drawing.Point(6, 226);
            this.TB_Cal_AC_MMode.Name = "TB_Cal_AC_MMode";
            this.TB_Cal_AC_MMode.Size = new System.Drawing.Size(90, 20);
            // 
            // GroupBox31
            // 
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VC0S);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VC0O);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VC1S);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VC1O);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VD01S);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_VD01O);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_AC2S);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_AC2O);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_AS3S);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_AS3O);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_WAS);
            this.GroupBox31.Controls.Add(this.TB_Cal_LC_WSS);
            this.GroupBox31.Location = new System.Drawing.Point(6, 294);
            this.GroupBox31.Name = "GroupBox31";
            this.GroupBox31.Size = new System.Drawing.Size(198, 174);
            this.GroupBox31.Text = "Low cost";
            // 
            // TB_Cal_LC_VC0S
            // 
            this.TB_Cal_LC_VC0S.Location = new System.Drawing.Point(6, 18);
            this.TB_Cal_LC_VC0S.Name = "TB_Cal_LC_VC0S";
            this.TB_Cal_LC_VC0S.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_VC0O
            // 
            this.TB_Cal_LC_VC0O.Location = new System.Drawing.Point(102, 18);
            this.TB_Cal_LC_VC0O.Name = "TB_Cal_LC_VC0O";
            this.TB_Cal_LC_VC0O.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_VC1S
            // 
            this.TB_Cal_LC_VC1S.Location = new System.Drawing.Point(6, 44);
            this.TB_Cal_LC_VC1S.Name = "TB_Cal_LC_VC1S";
            this.TB_Cal_LC_VC1S.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_VC1O
            // 
            this.TB_Cal_LC_VC1O.Location = new System.Drawing.Point(102, 44);
            this.TB_Cal_LC_VC1O.Name = "TB_Cal_LC_VC1O";
            this.TB_Cal_LC_VC1O.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_VD01S
            // 
            this.TB_Cal_LC_VD01S.Location = new System.Drawing.Point(6, 70);
            this.TB_Cal_LC_VD01S.Name = "TB_Cal_LC_VD01S";
            this.TB_Cal_LC_VD01S.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_VD01O
            // 
            this.TB_Cal_LC_VD01O.Location = new System.Drawing.Point(102, 70);
            this.TB_Cal_LC_VD01O.Name = "TB_Cal_LC_VD01O";
            this.TB_Cal_LC_VD01O.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_AC2S
            // 
            this.TB_Cal_LC_AC2S.Location = new System.Drawing.Point(6, 96);
            this.TB_Cal_LC_AC2S.Name = "TB_Cal_LC_AC2S";
            this.TB_Cal_LC_AC2S.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_AC2O
            // 
            this.TB_Cal_LC_AC2O.Location = new System.Drawing.Point(102, 96);
            this.TB_Cal_LC_AC2O.Name = "TB_Cal_LC_AC2O";
            this.TB_Cal_LC_AC2O.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_AS3S
            // 
            this.TB_Cal_LC_AS3S.Location = new System.Drawing.Point(6, 122);
            this.TB_Cal_LC_AS3S.Name = "TB_Cal_LC_AS3S";
            this.TB_Cal_LC_AS3S.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_AS3O
            // 
            this.TB_Cal_LC_AS3O.Location = new System.Drawing.Point(102, 122);
            this.TB_Cal_LC_AS3O.Name = "TB_Cal_LC_AS3O";
            this.TB_Cal_LC_AS3O.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_WAS
            // 
            this.TB_Cal_LC_WAS.Location = new System.Drawing.Point(6, 148);
            this.TB_Cal_LC_WAS.Name = "TB_Cal_LC_WAS";
            this.TB_Cal_LC_WAS.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_LC_WSS
            // 
            this.TB_Cal_LC_WSS.Location = new System.Drawing.Point(102, 148);
            this.TB_Cal_LC_WSS.Name = "TB_Cal_LC_WSS";
            this.TB_Cal_LC_WSS.Size = new System.Drawing.Size(90, 20);
            // 
            // GroupBox32
            // 
            this.GroupBox32.Controls.Add(this.TB_Cal_M_VFS);
            this.GroupBox32.Controls.Add(this.TB_Cal_M_DACS);
            this.GroupBox32.Controls.Add(this.TB_Cal_M_DACO);
            this.GroupBox32.Controls.Add(this.TB_Cal_M_SN);
            this.GroupBox32.Location = new System.Drawing.Point(6, 474);
            this.GroupBox32.Name = "GroupBox32";
            this.GroupBox32.Size = new System.Drawing.Size(198, 96);
            this.GroupBox32.Text = "Meter";
            // 
            // TB_Cal_M_VFS
            // 
            this.TB_Cal_M_VFS.Location = new System.Drawing.Point(6, 18);
            this.TB_Cal_M_VFS.Name = "TB_Cal_M_VFS";
            this.TB_Cal_M_VFS.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_M_DACS
            // 
            this.TB_Cal_M_DACS.Location = new System.Drawing.Point(6, 44);
            this.TB_Cal_M_DACS.Name = "TB_Cal_M_DACS";
            this.TB_Cal_M_DACS.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_M_DACO
            // 
            this.TB_Cal_M_DACO.Location = new System.Drawing.Point(102, 44);
            this.TB_Cal_M_DACO.Name = "TB_Cal_M_DACO";
            this.TB_Cal_M_DACO.Size = new System.Drawing.Size(90, 20);
            // 
            // TB_Cal_M_SN
            // 
            this.TB_Cal_M_SN.Location = new System.Drawing.Point(6, 70);
            this.TB_Cal_M_SN.Name = "TB_Cal_M_SN";
            this.TB_Cal_M_SN.Size = new System.Drawing.Size(90, 20);
            // 
            // TabPageFW
            // 
            this.TabPageFW.Controls.Add(this.TB_Mod_FW_Bootloader_Status);
            this.TabPageFW.Controls.Add(this.CB_Mod_FW_Bootloader);
            this.TabPageFW.Name = "TabPageFW";
            this.TabPageFW.Text = "Firmware";
            // 
            // TB_Mod_FW_Bootloader_Status
            // 
            this.TB_Mod_FW_Bootloader_Status.Location = new System.Drawing.Point(6, 6);
            this.TB_Mod_FW_Bootloader_Status.Name = "TB_Mod_FW_Bootloader_Status";
            this.TB_Mod_FW_Bootloader_Status.Size = new System.Drawing.Size(120, 20);
            // 
            // CB_Mod_FW_Bootloader
            // 
            this.CB_Mod_FW_Bootloader.Location = new System.Drawing.Point(132, 6);
            this.CB_Mod_FW_Bootloader.Name = "CB_Mod_FW_Bootloader";
            this.CB_Mod_FW_Bootloader.AutoSize = true;
            this.CB_Mod_FW_Bootloader.Size = new System.Drawing.Size(94, 20);
            this.CB_Mod_FW_Bootloader.Text = "Bootloader";
            // 
            // Timer1
            // 
            this.Timer1.Interval = 1000;
            // 
            // Timer2
            // 
            this.Timer2.Interval = 1000;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1000, 690);
            this.Controls.Add(this.TabControl1);
            this.Controls.Add(this.StatusStrip1);
            this.Controls.Add(this.MenuStrip1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MainMenuStrip = this.MenuStrip1;
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Dorderia Multi-Input Meter APM Configurator";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
