using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace _022121_13_R01_04
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Form1 : Form
    {
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("TabControl1")]
        private TabControl _TabControl1;

        [AccessedThroughProperty("TabPageAlm1")]
        private TabPage _TabPageAlm1;

        [AccessedThroughProperty("TabPageAlm2")]
        private TabPage _TabPageAlm2;

        [AccessedThroughProperty("Label31")]
        private Label _Label31;

        [AccessedThroughProperty("GB_Alm_1_T")]
        private GroupBox _GB_Alm_1_T;

        [AccessedThroughProperty("Lab_Alm_1_T_V_H_Value")]
        private Label _Lab_Alm_1_T_V_H_Value;

        [AccessedThroughProperty("Label22")]
        private Label _Label22;

        [AccessedThroughProperty("Label21")]
        private Label _Label21;

        [AccessedThroughProperty("Track_Alm_1_T_V_H_Value")]
        private TrackBar _Track_Alm_1_T_V_H_Value;

        [AccessedThroughProperty("Label23")]
        private Label _Label23;

        [AccessedThroughProperty("TB_Alm_1_T_V_H_Below")]
        private TextBox _TB_Alm_1_T_V_H_Below;

        [AccessedThroughProperty("TB_Alm_1_T_V_H_Above")]
        private TextBox _TB_Alm_1_T_V_H_Above;

        [AccessedThroughProperty("Lab_Alm_1_T_V_H_Lower")]
        private Label _Lab_Alm_1_T_V_H_Lower;

        [AccessedThroughProperty("Label32")]
        private Label _Label32;

        [AccessedThroughProperty("Label43")]
        private Label _Label43;

        [AccessedThroughProperty("Label44")]
        private Label _Label44;

        [AccessedThroughProperty("StatusStrip1")]
        private StatusStrip _StatusStrip1;

        [AccessedThroughProperty("MenuStrip1")]
        private MenuStrip _MenuStrip1;

        [AccessedThroughProperty("FileToolStripMenuItem")]
        private ToolStripMenuItem _FileToolStripMenuItem;

        [AccessedThroughProperty("OpenToolStripMenuItem")]
        private ToolStripMenuItem _OpenToolStripMenuItem;

        [AccessedThroughProperty("SaveToolStripMenuItem")]
        private ToolStripMenuItem _SaveToolStripMenuItem;

        [AccessedThroughProperty("ExitToolStripMenuItem")]
        private ToolStripMenuItem _ExitToolStripMenuItem;

        [AccessedThroughProperty("APMToolStripMenuItem")]
        private ToolStripMenuItem _APMToolStripMenuItem;

        [AccessedThroughProperty("LoadToolStripMenuItem")]
        private ToolStripMenuItem _LoadToolStripMenuItem;

        [AccessedThroughProperty("SaveToolStripMenuItem1")]
        private ToolStripMenuItem _SaveToolStripMenuItem1;

        [AccessedThroughProperty("AboutToolStripMenuItem")]
        private ToolStripMenuItem _AboutToolStripMenuItem;

        [AccessedThroughProperty("AboutDorderiaConfiguratorToolStripMenuItem1")]
        private ToolStripMenuItem _AboutDorderiaConfiguratorToolStripMenuItem1;

        [AccessedThroughProperty("Label46")]
        private Label _Label46;

        [AccessedThroughProperty("GroupBox5")]
        private GroupBox _GroupBox5;

        [AccessedThroughProperty("Label25")]
        private Label _Label25;

        [AccessedThroughProperty("TabPageResponse")]
        private TabPage _TabPageResponse;

        [AccessedThroughProperty("lstResults")]
        private ListBox _lstResults;

        [AccessedThroughProperty("ToolStripStatusLabel1")]
        private ToolStripStatusLabel _ToolStripStatusLabel1;

        [AccessedThroughProperty("ToolStripStatusLabel2")]
        private ToolStripStatusLabel _ToolStripStatusLabel2;

        [AccessedThroughProperty("OpenFileDialog1")]
        private OpenFileDialog _OpenFileDialog1;

        [AccessedThroughProperty("SaveFileDialog1")]
        private SaveFileDialog _SaveFileDialog1;

        [AccessedThroughProperty("Label49")]
        private Label _Label49;

        [AccessedThroughProperty("GB_Resp_Peak")]
        private GroupBox _GB_Resp_Peak;

        [AccessedThroughProperty("Label50")]
        private Label _Label50;

        [AccessedThroughProperty("Label51")]
        private Label _Label51;

        [AccessedThroughProperty("Track_Resp_Peak")]
        private TrackBar _Track_Resp_Peak;

        [AccessedThroughProperty("Lab_Resp_PeakBar")]
        private Label _Lab_Resp_PeakBar;

        [AccessedThroughProperty("Label53")]
        private Label _Label53;

        [AccessedThroughProperty("GroupBox16")]
        private GroupBox _GroupBox16;

        [AccessedThroughProperty("ToolStripSeparator2")]
        private ToolStripSeparator _ToolStripSeparator2;

        [AccessedThroughProperty("ToolStripSeparator3")]
        private ToolStripSeparator _ToolStripSeparator3;

        [AccessedThroughProperty("ToolStripSeparator1")]
        private ToolStripSeparator _ToolStripSeparator1;

        [AccessedThroughProperty("Lab_Resp_Peak")]
        private Label _Lab_Resp_Peak;

        [AccessedThroughProperty("Label71")]
        private Label _Label71;

        [AccessedThroughProperty("ToolStripSeparator5")]
        private ToolStripSeparator _ToolStripSeparator5;

        [AccessedThroughProperty("LoadFactoryDefaultsToolStripMenuItem")]
        private ToolStripMenuItem _LoadFactoryDefaultsToolStripMenuItem;

        [AccessedThroughProperty("TabPageScale")]
        private TabPage _TabPageScale;

        [AccessedThroughProperty("Panel_Alm_1_T_V_H_Val")]
        private Panel _Panel_Alm_1_T_V_H_Val;

        [AccessedThroughProperty("Panel_Alm_1_T_V_H_Hys")]
        private Panel _Panel_Alm_1_T_V_H_Hys;

        [AccessedThroughProperty("TabPageAin")]
        private TabPage _TabPageAin;

        [AccessedThroughProperty("TabPageAout")]
        private TabPage _TabPageAout;

        [AccessedThroughProperty("TabPageModbusTcp")]
        private TabPage _TabPageModbusTcp;

        [AccessedThroughProperty("TabPageDisplay")]
        private TabPage _TabPageDisplay;

        [AccessedThroughProperty("GroupBox20")]
        private GroupBox _GroupBox20;

        [AccessedThroughProperty("RB_Disp_LDP_0")]
        private RadioButton _RB_Disp_LDP_0;

        [AccessedThroughProperty("RB_Disp_LDP_1")]
        private RadioButton _RB_Disp_LDP_1;

        [AccessedThroughProperty("RB_Disp_LDP_2")]
        private RadioButton _RB_Disp_LDP_2;

        [AccessedThroughProperty("RB_Disp_LDP_3")]
        private RadioButton _RB_Disp_LDP_3;

        [AccessedThroughProperty("Label73")]
        private Label _Label73;

        [AccessedThroughProperty("GroupBox6")]
        private GroupBox _GroupBox6;

        [AccessedThroughProperty("CtrlB_Disp_Def_Mess_Edit")]
        private Button _CtrlB_Disp_Def_Mess_Edit;

        [AccessedThroughProperty("Lab_Disp_Def_Mess_Edit")]
        private Label _Lab_Disp_Def_Mess_Edit;

        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("CB_Disp_BGS_Centre")]
        private CheckBox _CB_Disp_BGS_Centre;

        [AccessedThroughProperty("CB_Disp_BGS_Percent")]
        private CheckBox _CB_Disp_BGS_Percent;

        [AccessedThroughProperty("CB_Disp_BGS_Peak_Hold")]
        private CheckBox _CB_Disp_BGS_Peak_Hold;

        [AccessedThroughProperty("Label72")]
        private Label _Label72;

        [AccessedThroughProperty("Lab_Disp_BGS_BGST_1")]
        private Label _Lab_Disp_BGS_BGST_1;

        [AccessedThroughProperty("Lab_Disp_BGS_BGST_2")]
        private Label _Lab_Disp_BGS_BGST_2;

        [AccessedThroughProperty("Lab_Disp_BGS_BGST_3")]
        private Label _Lab_Disp_BGS_BGST_3;

        [AccessedThroughProperty("Lab_Disp_BGS_BGST_4")]
        private Label _Lab_Disp_BGS_BGST_4;

        [AccessedThroughProperty("Lab_Disp_BGS_BGST_5")]
        private Label _Lab_Disp_BGS_BGST_5;

        [AccessedThroughProperty("Label24")]
        private Label _Label24;

        [AccessedThroughProperty("Label70")]
        private Label _Label70;

        [AccessedThroughProperty("Label69")]
        private Label _Label69;

        [AccessedThroughProperty("Label26")]
        private Label _Label26;

        [AccessedThroughProperty("Label64")]
        private Label _Label64;

        [AccessedThroughProperty("CB_Disp_BGS_Peak_Digit")]
        private CheckBox _CB_Disp_BGS_Peak_Digit;

        [AccessedThroughProperty("TB_Disp_BGS_Disp_Max")]
        private TextBox _TB_Disp_BGS_Disp_Max;

        [AccessedThroughProperty("TB_Disp_BGS_Disp_Min")]
        private TextBox _TB_Disp_BGS_Disp_Min;

        [AccessedThroughProperty("Label5")]
        private Label _Label5;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("GroupBox2")]
        private GroupBox _GroupBox2;

        [AccessedThroughProperty("RB_AI_IS_AC_C_CT")]
        private RadioButton _RB_AI_IS_AC_C_CT;

        [AccessedThroughProperty("RB_AI_IS_AC_V")]
        private RadioButton _RB_AI_IS_AC_V;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        [AccessedThroughProperty("GB_AO_R")]
        private GroupBox _GB_AO_R;

        [AccessedThroughProperty("Label38")]
        private Label _Label38;

        [AccessedThroughProperty("Label37")]
        private Label _Label37;

        [AccessedThroughProperty("TB_AO_R_20")]
        private TextBox _TB_AO_R_20;

        [AccessedThroughProperty("TB_AO_R_4")]
        private TextBox _TB_AO_R_4;

        [AccessedThroughProperty("Label14")]
        private Label _Label14;

        [AccessedThroughProperty("Lab_AO_R_4")]
        private Label _Lab_AO_R_4;

        [AccessedThroughProperty("Label40")]
        private Label _Label40;

        [AccessedThroughProperty("Label39")]
        private Label _Label39;

        [AccessedThroughProperty("Label7")]
        private Label _Label7;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        [AccessedThroughProperty("RB_AI_IS_AC_C_Shunt")]
        private RadioButton _RB_AI_IS_AC_C_Shunt;

        [AccessedThroughProperty("RB_AI_IS_AC_AP_CT")]
        private RadioButton _RB_AI_IS_AC_AP_CT;

        [AccessedThroughProperty("RB_AI_IS_AC_AP_Shunt")]
        private RadioButton _RB_AI_IS_AC_AP_Shunt;

        [AccessedThroughProperty("RB_AI_IS_AC_RP_CT")]
        private RadioButton _RB_AI_IS_AC_RP_CT;

        [AccessedThroughProperty("RB_AI_IS_AC_RP_Shunt")]
        private RadioButton _RB_AI_IS_AC_RP_Shunt;

        [AccessedThroughProperty("RB_AI_IS_DC_C_Dir")]
        private RadioButton _RB_AI_IS_DC_C_Dir;

        [AccessedThroughProperty("RB_AI_IS_DC_C_Shunt")]
        private RadioButton _RB_AI_IS_DC_C_Shunt;

        [AccessedThroughProperty("RB_AI_IS_DC_P_Dir")]
        private RadioButton _RB_AI_IS_DC_P_Dir;

        [AccessedThroughProperty("RB_AI_IS_Freq")]
        private RadioButton _RB_AI_IS_Freq;

        [AccessedThroughProperty("RB_AI_IS_DC_P_Shunt")]
        private RadioButton _RB_AI_IS_DC_P_Shunt;

        [AccessedThroughProperty("Label42")]
        private Label _Label42;

        [AccessedThroughProperty("Lab_AO_R")]
        private Label _Lab_AO_R;

        [AccessedThroughProperty("GroupBox11")]
        private GroupBox _GroupBox11;

        [AccessedThroughProperty("RB_Resp_B_VSlow")]
        private RadioButton _RB_Resp_B_VSlow;

        [AccessedThroughProperty("RB_Resp_B_Fast")]
        private RadioButton _RB_Resp_B_Fast;

        [AccessedThroughProperty("RB_Resp_B_Medium")]
        private RadioButton _RB_Resp_B_Medium;

        [AccessedThroughProperty("RB_Resp_B_Slow")]
        private RadioButton _RB_Resp_B_Slow;

        [AccessedThroughProperty("GroupBox7")]
        private GroupBox _GroupBox7;

        [AccessedThroughProperty("RB_Resp_Alm_VSlow")]
        private RadioButton _RB_Resp_Alm_VSlow;

        [AccessedThroughProperty("RB_Resp_Alm_Fast")]
        private RadioButton _RB_Resp_Alm_Fast;

        [AccessedThroughProperty("RB_Resp_Alm_Medium")]
        private RadioButton _RB_Resp_Alm_Medium;

        [AccessedThroughProperty("RB_Resp_Alm_Slow")]
        private RadioButton _RB_Resp_Alm_Slow;

        [AccessedThroughProperty("RB_Resp_D_Vslow")]
        private RadioButton _RB_Resp_D_Vslow;

        [AccessedThroughProperty("RB_Resp_D_Fast")]
        private RadioButton _RB_Resp_D_Fast;

        [AccessedThroughProperty("RB_Resp_D_Medium")]
        private RadioButton _RB_Resp_D_Medium;

        [AccessedThroughProperty("RB_Resp_D_Slow")]
        private RadioButton _RB_Resp_D_Slow;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_IP_1")]
        private TextBox _TB_Mod_Tcp_Cur_IP_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_IP_2")]
        private TextBox _TB_Mod_Tcp_Cur_IP_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_IP_3")]
        private TextBox _TB_Mod_Tcp_Cur_IP_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_IP_4")]
        private TextBox _TB_Mod_Tcp_Cur_IP_4;

        [AccessedThroughProperty("Label20")]
        private Label _Label20;

        [AccessedThroughProperty("GroupBox13")]
        private GroupBox _GroupBox13;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_IP_1")]
        private TextBox _TB_Mod_Tcp_Static_IP_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_IP_2")]
        private TextBox _TB_Mod_Tcp_Static_IP_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_IP_3")]
        private TextBox _TB_Mod_Tcp_Static_IP_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_IP_4")]
        private TextBox _TB_Mod_Tcp_Static_IP_4;

        [AccessedThroughProperty("Label19")]
        private Label _Label19;

        [AccessedThroughProperty("Label15")]
        private Label _Label15;

        [AccessedThroughProperty("GroupBox12")]
        private GroupBox _GroupBox12;

        [AccessedThroughProperty("RB_Mod_En_Enable")]
        private RadioButton _RB_Mod_En_Enable;

        [AccessedThroughProperty("RB_Mod_En_Disable")]
        private RadioButton _RB_Mod_En_Disable;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_6")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_6;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_5")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_5;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_1")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_2")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_3")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MAC_4")]
        private TextBox _TB_Mod_Tcp_Cur_MAC_4;

        [AccessedThroughProperty("Label30")]
        private Label _Label30;

        [AccessedThroughProperty("RB_AI_IS_DC_V_D")]
        private RadioButton _RB_AI_IS_DC_V_D;

        [AccessedThroughProperty("Lab_AO_M")]
        private Label _Lab_AO_M;

        [AccessedThroughProperty("GB_AO_M")]
        private GroupBox _GB_AO_M;

        [AccessedThroughProperty("RB_AO_M_4to20")]
        private RadioButton _RB_AO_M_4to20;

        [AccessedThroughProperty("RB_AO_M_0to20")]
        private RadioButton _RB_AO_M_0to20;

        [AccessedThroughProperty("Label45")]
        private Label _Label45;

        [AccessedThroughProperty("CB_AO_A_Enab")]
        private CheckBox _CB_AO_A_Enab;

        [AccessedThroughProperty("GroupBox8")]
        private GroupBox _GroupBox8;

        [AccessedThroughProperty("Lab_Disp_LED_Intensity")]
        private Label _Lab_Disp_LED_Intensity;

        [AccessedThroughProperty("Label79")]
        private Label _Label79;

        [AccessedThroughProperty("Label84")]
        private Label _Label84;

        [AccessedThroughProperty("Track_Disp_LED_Intensity")]
        private TrackBar _Track_Disp_LED_Intensity;

        [AccessedThroughProperty("Label85")]
        private Label _Label85;

        [AccessedThroughProperty("Label11")]
        private Label _Label11;

        [AccessedThroughProperty("GroupBox3")]
        private GroupBox _GroupBox3;

        [AccessedThroughProperty("RB_Disp_DC_LED_Yellow")]
        private RadioButton _RB_Disp_DC_LED_Yellow;

        [AccessedThroughProperty("RB_Disp_DC_LED_Blue")]
        private RadioButton _RB_Disp_DC_LED_Blue;

        [AccessedThroughProperty("RB_Disp_DC_LED_Green")]
        private RadioButton _RB_Disp_DC_LED_Green;

        [AccessedThroughProperty("RB_Disp_DC_LED_Red")]
        private RadioButton _RB_Disp_DC_LED_Red;

        [AccessedThroughProperty("RadioButton8")]
        private RadioButton _RadioButton8;

        [AccessedThroughProperty("RadioButton7")]
        private RadioButton _RadioButton7;

        [AccessedThroughProperty("RadioButton5")]
        private RadioButton _RadioButton5;

        [AccessedThroughProperty("RadioButton6")]
        private RadioButton _RadioButton6;

        [AccessedThroughProperty("GB_Alm_1_A")]
        private GroupBox _GB_Alm_1_A;

        [AccessedThroughProperty("CtrlB_Alm_1_A_Mess_Edit")]
        private Button _CtrlB_Alm_1_A_Mess_Edit;

        [AccessedThroughProperty("Lab_Alm_1_A_Mess_Text")]
        private Label _Lab_Alm_1_A_Mess_Text;

        [AccessedThroughProperty("Panel_Alm_1_A_LED_Flash")]
        private Panel _Panel_Alm_1_A_LED_Flash;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Steady")]
        private RadioButton _RB_Alm_1_A_LED_Steady;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Flash")]
        private RadioButton _RB_Alm_1_A_LED_Flash;

        [AccessedThroughProperty("CB_Alm_1_A_Mess_Enab")]
        private CheckBox _CB_Alm_1_A_Mess_Enab;

        [AccessedThroughProperty("Panel_Alm_1_A_LED_Col")]
        private Panel _Panel_Alm_1_A_LED_Col;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Yellow")]
        private RadioButton _RB_Alm_1_A_LED_Yellow;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Blue")]
        private RadioButton _RB_Alm_1_A_LED_Blue;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Green")]
        private RadioButton _RB_Alm_1_A_LED_Green;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Red")]
        private RadioButton _RB_Alm_1_A_LED_Red;

        [AccessedThroughProperty("CB_Alm_1_A_LED_Enab")]
        private CheckBox _CB_Alm_1_A_LED_Enab;

        [AccessedThroughProperty("Panel_Alm_1_A_OP_Enab")]
        private Panel _Panel_Alm_1_A_OP_Enab;

        [AccessedThroughProperty("RB_Alm_1_A_OP_Off")]
        private RadioButton _RB_Alm_1_A_OP_Off;

        [AccessedThroughProperty("RB_Alm_1_A_OP_On")]
        private RadioButton _RB_Alm_1_A_OP_On;

        [AccessedThroughProperty("CB_Alm_1_A_OP_Enab")]
        private CheckBox _CB_Alm_1_A_OP_Enab;

        [AccessedThroughProperty("Lab_Alm_1_T")]
        private Label _Lab_Alm_1_T;

        [AccessedThroughProperty("Label8")]
        private Label _Label8;

        [AccessedThroughProperty("CB_Alm_1_E_Enab")]
        private CheckBox _CB_Alm_1_E_Enab;

        [AccessedThroughProperty("Panel9")]
        private Panel _Panel9;

        [AccessedThroughProperty("RB_Alm_1_T_C_Outside")]
        private RadioButton _RB_Alm_1_T_C_Outside;

        [AccessedThroughProperty("RB_Alm_1_T_C_Between")]
        private RadioButton _RB_Alm_1_T_C_Between;

        [AccessedThroughProperty("RB_Alm_1_T_C_Below")]
        private RadioButton _RB_Alm_1_T_C_Below;

        [AccessedThroughProperty("RB_Alm_1_T_C_Above")]
        private RadioButton _RB_Alm_1_T_C_Above;

        [AccessedThroughProperty("Label90")]
        private Label _Label90;

        [AccessedThroughProperty("Label89")]
        private Label _Label89;

        [AccessedThroughProperty("GB_Alm_1_A_LED_Intensity")]
        private GroupBox _GB_Alm_1_A_LED_Intensity;

        [AccessedThroughProperty("Lab_Alm_1_A_LED_Intensity")]
        private Label _Lab_Alm_1_A_LED_Intensity;

        [AccessedThroughProperty("Label41")]
        private Label _Label41;

        [AccessedThroughProperty("Label48")]
        private Label _Label48;

        [AccessedThroughProperty("Track_Alm_1_A_LED_Intensity")]
        private TrackBar _Track_Alm_1_A_LED_Intensity;

        [AccessedThroughProperty("Panel_Alm_1_T_V_D_Val")]
        private Panel _Panel_Alm_1_T_V_D_Val;

        [AccessedThroughProperty("Lab_Alm_1_T_V_D_BottomLower")]
        private Label _Lab_Alm_1_T_V_D_BottomLower;

        [AccessedThroughProperty("Lab_Alm_1_T_V_D_BottomUpper")]
        private Label _Lab_Alm_1_T_V_D_BottomUpper;

        [AccessedThroughProperty("TB_Alm_1_T_V_D_TopUpper")]
        private TextBox _TB_Alm_1_T_V_D_TopUpper;

        [AccessedThroughProperty("Lab_Alm_1_T_V_D_TopLower")]
        private Label _Lab_Alm_1_T_V_D_TopLower;

        [AccessedThroughProperty("TB_Alm_1_T_V_D_TopLower")]
        private TextBox _TB_Alm_1_T_V_D_TopLower;

        [AccessedThroughProperty("Lab_Alm_1_T_V_D_TopUpper")]
        private Label _Lab_Alm_1_T_V_D_TopUpper;

        [AccessedThroughProperty("TB_Alm_1_T_V_D_BottomUpper")]
        private TextBox _TB_Alm_1_T_V_D_BottomUpper;

        [AccessedThroughProperty("TB_Alm_1_T_V_D_BottomLower")]
        private TextBox _TB_Alm_1_T_V_D_BottomLower;

        [AccessedThroughProperty("RB_Alm_1_T_V_D")]
        private RadioButton _RB_Alm_1_T_V_D;

        [AccessedThroughProperty("RB_Alm_1_T_V_H")]
        private RadioButton _RB_Alm_1_T_V_H;

        [AccessedThroughProperty("Lab_Alm_1_T_V_H_Upper")]
        private Label _Lab_Alm_1_T_V_H_Upper;

        [AccessedThroughProperty("Lab_Alm_1_A")]
        private Label _Lab_Alm_1_A;

        [AccessedThroughProperty("RB_Alm_1_A_LED_White")]
        private RadioButton _RB_Alm_1_A_LED_White;

        [AccessedThroughProperty("RB_Alm_1_A_LED_Orange")]
        private RadioButton _RB_Alm_1_A_LED_Orange;

        [AccessedThroughProperty("GB_Alm_2_T")]
        private GroupBox _GB_Alm_2_T;

        [AccessedThroughProperty("Label17")]
        private Label _Label17;

        [AccessedThroughProperty("Label27")]
        private Label _Label27;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("RB_Alm_2_T_C_Outside")]
        private RadioButton _RB_Alm_2_T_C_Outside;

        [AccessedThroughProperty("RB_Alm_2_T_C_Between")]
        private RadioButton _RB_Alm_2_T_C_Between;

        [AccessedThroughProperty("RB_Alm_2_T_C_Below")]
        private RadioButton _RB_Alm_2_T_C_Below;

        [AccessedThroughProperty("RB_Alm_2_T_C_Above")]
        private RadioButton _RB_Alm_2_T_C_Above;

        [AccessedThroughProperty("GroupBox18")]
        private GroupBox _GroupBox18;

        [AccessedThroughProperty("Panel_Alm_2_T_V_D_Val")]
        private Panel _Panel_Alm_2_T_V_D_Val;

        [AccessedThroughProperty("Lab_Alm_2_T_V_D_BottomLower")]
        private Label _Lab_Alm_2_T_V_D_BottomLower;

        [AccessedThroughProperty("Lab_Alm_2_T_V_D_BottomUpper")]
        private Label _Lab_Alm_2_T_V_D_BottomUpper;

        [AccessedThroughProperty("TB_Alm_2_T_V_D_TopUpper")]
        private TextBox _TB_Alm_2_T_V_D_TopUpper;

        [AccessedThroughProperty("Lab_Alm_2_T_V_D_TopLower")]
        private Label _Lab_Alm_2_T_V_D_TopLower;

        [AccessedThroughProperty("TB_Alm_2_T_V_D_TopLower")]
        private TextBox _TB_Alm_2_T_V_D_TopLower;

        [AccessedThroughProperty("Lab_Alm_2_T_V_D_TopUpper")]
        private Label _Lab_Alm_2_T_V_D_TopUpper;

        [AccessedThroughProperty("TB_Alm_2_T_V_D_BottomUpper")]
        private TextBox _TB_Alm_2_T_V_D_BottomUpper;

        [AccessedThroughProperty("TB_Alm_2_T_V_D_BottomLower")]
        private TextBox _TB_Alm_2_T_V_D_BottomLower;

        [AccessedThroughProperty("RB_Alm_2_T_V_D")]
        private RadioButton _RB_Alm_2_T_V_D;

        [AccessedThroughProperty("RB_Alm_2_T_V_H")]
        private RadioButton _RB_Alm_2_T_V_H;

        [AccessedThroughProperty("Panel_Alm_2_T_V_H_Hys")]
        private Panel _Panel_Alm_2_T_V_H_Hys;

        [AccessedThroughProperty("Label35")]
        private Label _Label35;

        [AccessedThroughProperty("Label36")]
        private Label _Label36;

        [AccessedThroughProperty("Label54")]
        private Label _Label54;

        [AccessedThroughProperty("Lab_Alm_2_T_V_H_Value")]
        private Label _Lab_Alm_2_T_V_H_Value;

        [AccessedThroughProperty("Track_Alm_2_T_V_H_Value")]
        private TrackBar _Track_Alm_2_T_V_H_Value;

        [AccessedThroughProperty("Panel_Alm_2_T_V_H_Val")]
        private Panel _Panel_Alm_2_T_V_H_Val;

        [AccessedThroughProperty("Lab_Alm_2_T_V_H_Upper")]
        private Label _Lab_Alm_2_T_V_H_Upper;

        [AccessedThroughProperty("TB_Alm_2_T_V_H_Below")]
        private TextBox _TB_Alm_2_T_V_H_Below;

        [AccessedThroughProperty("Lab_Alm_2_T_V_H_Lower")]
        private Label _Lab_Alm_2_T_V_H_Lower;

        [AccessedThroughProperty("TB_Alm_2_T_V_H_Above")]
        private TextBox _TB_Alm_2_T_V_H_Above;

        [AccessedThroughProperty("Label58")]
        private Label _Label58;

        [AccessedThroughProperty("Label59")]
        private Label _Label59;

        [AccessedThroughProperty("Lab_Alm_2_T")]
        private Label _Lab_Alm_2_T;

        [AccessedThroughProperty("Label13")]
        private Label _Label13;

        [AccessedThroughProperty("CB_Alm_2_E_Enab")]
        private CheckBox _CB_Alm_2_E_Enab;

        [AccessedThroughProperty("GB_Alm_2_A")]
        private GroupBox _GB_Alm_2_A;

        [AccessedThroughProperty("GB_Alm_2_A_LED_Intensity")]
        private GroupBox _GB_Alm_2_A_LED_Intensity;

        [AccessedThroughProperty("Lab_Alm_2_A_LED_Intensity")]
        private Label _Lab_Alm_2_A_LED_Intensity;

        [AccessedThroughProperty("Label62")]
        private Label _Label62;

        [AccessedThroughProperty("Label63")]
        private Label _Label63;

        [AccessedThroughProperty("Track_Alm_2_A_LED_Intensity")]
        private TrackBar _Track_Alm_2_A_LED_Intensity;

        [AccessedThroughProperty("Panel_Alm_2_A_LED_Col")]
        private Panel _Panel_Alm_2_A_LED_Col;

        [AccessedThroughProperty("RB_Alm_2_A_LED_White")]
        private RadioButton _RB_Alm_2_A_LED_White;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Orange")]
        private RadioButton _RB_Alm_2_A_LED_Orange;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Yellow")]
        private RadioButton _RB_Alm_2_A_LED_Yellow;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Blue")]
        private RadioButton _RB_Alm_2_A_LED_Blue;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Green")]
        private RadioButton _RB_Alm_2_A_LED_Green;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Red")]
        private RadioButton _RB_Alm_2_A_LED_Red;

        [AccessedThroughProperty("CtrlB_Alm_2_A_Mess_Edit")]
        private Button _CtrlB_Alm_2_A_Mess_Edit;

        [AccessedThroughProperty("Lab_Alm_2_A_Mess_Text")]
        private Label _Lab_Alm_2_A_Mess_Text;

        [AccessedThroughProperty("Panel_Alm_2_A_LED_Flash")]
        private Panel _Panel_Alm_2_A_LED_Flash;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Steady")]
        private RadioButton _RB_Alm_2_A_LED_Steady;

        [AccessedThroughProperty("RB_Alm_2_A_LED_Flash")]
        private RadioButton _RB_Alm_2_A_LED_Flash;

        [AccessedThroughProperty("CB_Alm_2_A_Mess_Enab")]
        private CheckBox _CB_Alm_2_A_Mess_Enab;

        [AccessedThroughProperty("CB_Alm_2_A_LED_Enab")]
        private CheckBox _CB_Alm_2_A_LED_Enab;

        [AccessedThroughProperty("Panel_Alm_2_A_OP_Enab")]
        private Panel _Panel_Alm_2_A_OP_Enab;

        [AccessedThroughProperty("RB_Alm_2_A_OP_Off")]
        private RadioButton _RB_Alm_2_A_OP_Off;

        [AccessedThroughProperty("RB_Alm_2_A_OP_On")]
        private RadioButton _RB_Alm_2_A_OP_On;

        [AccessedThroughProperty("CB_Alm_2_A_OP_Enab")]
        private CheckBox _CB_Alm_2_A_OP_Enab;

        [AccessedThroughProperty("Lab_Alm_2_A")]
        private Label _Lab_Alm_2_A;

        [AccessedThroughProperty("GroupBox9")]
        private GroupBox _GroupBox9;

        [AccessedThroughProperty("RB_Resp_Mod_VSlow")]
        private RadioButton _RB_Resp_Mod_VSlow;

        [AccessedThroughProperty("RB_Resp_Mod_Fast")]
        private RadioButton _RB_Resp_Mod_Fast;

        [AccessedThroughProperty("RB_Resp_Mod_Medium")]
        private RadioButton _RB_Resp_Mod_Medium;

        [AccessedThroughProperty("RB_Resp_Mod_Slow")]
        private RadioButton _RB_Resp_Mod_Slow;

        [AccessedThroughProperty("Label10")]
        private Label _Label10;

        [AccessedThroughProperty("GroupBox4")]
        private GroupBox _GroupBox4;

        [AccessedThroughProperty("RB_Resp_Dac_VSlow")]
        private RadioButton _RB_Resp_Dac_VSlow;

        [AccessedThroughProperty("RB_Resp_Dac_Fast")]
        private RadioButton _RB_Resp_Dac_Fast;

        [AccessedThroughProperty("RB_Resp_Dac_Medium")]
        private RadioButton _RB_Resp_Dac_Medium;

        [AccessedThroughProperty("RB_Resp_Dac_Slow")]
        private RadioButton _RB_Resp_Dac_Slow;

        [AccessedThroughProperty("Label9")]
        private Label _Label9;

        [AccessedThroughProperty("RB_Disp_DC_LED_White")]
        private RadioButton _RB_Disp_DC_LED_White;

        [AccessedThroughProperty("RB_Disp_DC_LED_Orange")]
        private RadioButton _RB_Disp_DC_LED_Orange;

        [AccessedThroughProperty("Lin_In_5")]
        private TextBox _Lin_In_5;

        [AccessedThroughProperty("Lin_Lab_15")]
        private Label _Lin_Lab_15;

        [AccessedThroughProperty("Lin_In_14")]
        private TextBox _Lin_In_14;

        [AccessedThroughProperty("Lin_Lab_6")]
        private Label _Lin_Lab_6;

        [AccessedThroughProperty("Lin_Out_9")]
        private TextBox _Lin_Out_9;

        [AccessedThroughProperty("Lin_Out_0")]
        private TextBox _Lin_Out_0;

        [AccessedThroughProperty("Label66")]
        private Label _Label66;

        [AccessedThroughProperty("Lin_Out_6")]
        private TextBox _Lin_Out_6;

        [AccessedThroughProperty("Lin_Out_5")]
        private TextBox _Lin_Out_5;

        [AccessedThroughProperty("Lin_Lab_14")]
        private Label _Lin_Lab_14;

        [AccessedThroughProperty("Lin_Out_14")]
        private TextBox _Lin_Out_14;

        [AccessedThroughProperty("Lin_In_8")]
        private TextBox _Lin_In_8;

        [AccessedThroughProperty("Lin_In_9")]
        private TextBox _Lin_In_9;

        [AccessedThroughProperty("Lin_Lab_13")]
        private Label _Lin_Lab_13;

        [AccessedThroughProperty("Lin_In_0")]
        private TextBox _Lin_In_0;

        [AccessedThroughProperty("Lin_In_6")]
        private TextBox _Lin_In_6;

        [AccessedThroughProperty("Lin_Lab_5")]
        private Label _Lin_Lab_5;

        [AccessedThroughProperty("Lin_Out_15")]
        private TextBox _Lin_Out_15;

        [AccessedThroughProperty("Lin_In_15")]
        private TextBox _Lin_In_15;

        [AccessedThroughProperty("Lin_Out_8")]
        private TextBox _Lin_Out_8;

        [AccessedThroughProperty("Track_Scale_NoDataPnts")]
        private TrackBar _Track_Scale_NoDataPnts;

        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;

        [AccessedThroughProperty("RB_Scale_Lin")]
        private RadioButton _RB_Scale_Lin;

        [AccessedThroughProperty("RB_Scale_SO")]
        private RadioButton _RB_Scale_SO;

        [AccessedThroughProperty("RB_Scale_None")]
        private RadioButton _RB_Scale_None;

        [AccessedThroughProperty("Panel_Scale_SO")]
        private Panel _Panel_Scale_SO;

        [AccessedThroughProperty("Label12")]
        private Label _Label12;

        [AccessedThroughProperty("TB_Scale_SO_Offset")]
        private TextBox _TB_Scale_SO_Offset;

        [AccessedThroughProperty("TB_Scale_SO_Scale")]
        private TextBox _TB_Scale_SO_Scale;

        [AccessedThroughProperty("Label18")]
        private Label _Label18;

        [AccessedThroughProperty("Label28")]
        private Label _Label28;

        [AccessedThroughProperty("Label16")]
        private Label _Label16;

        [AccessedThroughProperty("CB_Disp_BGS_Peak_Bar")]
        private CheckBox _CB_Disp_BGS_Peak_Bar;

        [AccessedThroughProperty("CB_Disp_TestMode")]
        private CheckBox _CB_Disp_TestMode;

        [AccessedThroughProperty("CB_Disp_BGS_BarSwop")]
        private CheckBox _CB_Disp_BGS_BarSwop;

        [AccessedThroughProperty("CB_Disp_BGS_Mirror")]
        private CheckBox _CB_Disp_BGS_Mirror;

        [AccessedThroughProperty("GroupBox10")]
        private GroupBox _GroupBox10;

        [AccessedThroughProperty("RB_Disp_Cal_5")]
        private RadioButton _RB_Disp_Cal_5;

        [AccessedThroughProperty("RB_Disp_Cal_2")]
        private RadioButton _RB_Disp_Cal_2;

        [AccessedThroughProperty("RB_Disp_Cal_1")]
        private RadioButton _RB_Disp_Cal_1;

        [AccessedThroughProperty("RB_Disp_Cal_None")]
        private RadioButton _RB_Disp_Cal_None;

        [AccessedThroughProperty("Label29")]
        private Label _Label29;

        [AccessedThroughProperty("Label33")]
        private Label _Label33;

        [AccessedThroughProperty("GroupBox15")]
        private GroupBox _GroupBox15;

        [AccessedThroughProperty("RB_Mod_Tcp_DHCP_Enable")]
        private RadioButton _RB_Mod_Tcp_DHCP_Enable;

        [AccessedThroughProperty("RB_Mod_Tcp_DHCP_Disable")]
        private RadioButton _RB_Mod_Tcp_DHCP_Disable;

        [AccessedThroughProperty("TabPageWarn")]
        private TabPage _TabPageWarn;

        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;

        [AccessedThroughProperty("Panel_Disp_BGS_BGST_2")]
        private Panel _Panel_Disp_BGS_BGST_2;

        [AccessedThroughProperty("Panel_Disp_BGS_BGST_1")]
        private Panel _Panel_Disp_BGS_BGST_1;

        [AccessedThroughProperty("Panel_Disp_BGS_BGST_4")]
        private Panel _Panel_Disp_BGS_BGST_4;

        [AccessedThroughProperty("Panel_Disp_BGS_BGST_3")]
        private Panel _Panel_Disp_BGS_BGST_3;

        [AccessedThroughProperty("Label34")]
        private Label _Label34;

        [AccessedThroughProperty("GroupBox19")]
        private GroupBox _GroupBox19;

        [AccessedThroughProperty("Button1")]
        private Button _Button1;

        [AccessedThroughProperty("Lab_Err_Mess_DispMax")]
        private Label _Lab_Err_Mess_DispMax;

        [AccessedThroughProperty("Label52")]
        private Label _Label52;

        [AccessedThroughProperty("CB_Err_Mess_DispMax")]
        private CheckBox _CB_Err_Mess_DispMax;

        [AccessedThroughProperty("CB_Err_Mess_DispMin")]
        private CheckBox _CB_Err_Mess_DispMin;

        [AccessedThroughProperty("Label55")]
        private Label _Label55;

        [AccessedThroughProperty("Label56")]
        private Label _Label56;

        [AccessedThroughProperty("GroupBox21")]
        private GroupBox _GroupBox21;

        [AccessedThroughProperty("Button2")]
        private Button _Button2;

        [AccessedThroughProperty("Lab_Err_Mess_DispMin")]
        private Label _Lab_Err_Mess_DispMin;

        [AccessedThroughProperty("CB_Err_Mess_BarMin")]
        private CheckBox _CB_Err_Mess_BarMin;

        [AccessedThroughProperty("Label60")]
        private Label _Label60;

        [AccessedThroughProperty("Label61")]
        private Label _Label61;

        [AccessedThroughProperty("GroupBox22")]
        private GroupBox _GroupBox22;

        [AccessedThroughProperty("Button3")]
        private Button _Button3;

        [AccessedThroughProperty("Lab_Err_Mess_BarMin")]
        private Label _Lab_Err_Mess_BarMin;

        [AccessedThroughProperty("CB_Err_Mess_BarMax")]
        private CheckBox _CB_Err_Mess_BarMax;

        [AccessedThroughProperty("Label77")]
        private Label _Label77;

        [AccessedThroughProperty("Label78")]
        private Label _Label78;

        [AccessedThroughProperty("GroupBox23")]
        private GroupBox _GroupBox23;

        [AccessedThroughProperty("Button4")]
        private Button _Button4;

        [AccessedThroughProperty("Lab_Err_Mess_BarMax")]
        private Label _Lab_Err_Mess_BarMax;

        [AccessedThroughProperty("CB_Err_Mess_LinMin")]
        private CheckBox _CB_Err_Mess_LinMin;

        [AccessedThroughProperty("Label81")]
        private Label _Label81;

        [AccessedThroughProperty("Label82")]
        private Label _Label82;

        [AccessedThroughProperty("GroupBox24")]
        private GroupBox _GroupBox24;

        [AccessedThroughProperty("Button5")]
        private Button _Button5;

        [AccessedThroughProperty("Lab_Err_Mess_LinMin")]
        private Label _Lab_Err_Mess_LinMin;

        [AccessedThroughProperty("CB_Err_Mess_LinMax")]
        private CheckBox _CB_Err_Mess_LinMax;

        [AccessedThroughProperty("Label86")]
        private Label _Label86;

        [AccessedThroughProperty("Label87")]
        private Label _Label87;

        [AccessedThroughProperty("GroupBox25")]
        private GroupBox _GroupBox25;

        [AccessedThroughProperty("Button6")]
        private Button _Button6;

        [AccessedThroughProperty("Lab_Err_Mess_LinMax")]
        private Label _Lab_Err_Mess_LinMax;

        [AccessedThroughProperty("Timer1")]
        private System.Windows.Forms.Timer _Timer1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MB_Status")]
        private TextBox _TB_Mod_Tcp_Cur_MB_Status;

        [AccessedThroughProperty("Label57")]
        private Label _Label57;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_MB_Adr")]
        private TextBox _TB_Mod_Tcp_Cur_MB_Adr;

        [AccessedThroughProperty("CB_Disp_Rounding")]
        private CheckBox _CB_Disp_Rounding;

        [AccessedThroughProperty("Label91")]
        private Label _Label91;

        [AccessedThroughProperty("GroupBox14")]
        private GroupBox _GroupBox14;

        [AccessedThroughProperty("Label101")]
        private Label _Label101;

        [AccessedThroughProperty("Label100")]
        private Label _Label100;

        [AccessedThroughProperty("Label99")]
        private Label _Label99;

        [AccessedThroughProperty("Label98")]
        private Label _Label98;

        [AccessedThroughProperty("Label76")]
        private Label _Label76;

        [AccessedThroughProperty("TB_AI_IC_PCTCR")]
        private TextBox _TB_AI_IC_PCTCR;

        [AccessedThroughProperty("Label80")]
        private Label _Label80;

        [AccessedThroughProperty("TB_AI_IC_SVR")]
        private TextBox _TB_AI_IC_SVR;

        [AccessedThroughProperty("TB_AI_IC_SCR")]
        private TextBox _TB_AI_IC_SCR;

        [AccessedThroughProperty("Label83")]
        private Label _Label83;

        [AccessedThroughProperty("Label88")]
        private Label _Label88;

        [AccessedThroughProperty("TB_AI_IC_SCTCR")]
        private TextBox _TB_AI_IC_SCTCR;

        [AccessedThroughProperty("RB_AI_IS_AC_ApP_CT")]
        private RadioButton _RB_AI_IS_AC_ApP_CT;

        [AccessedThroughProperty("RB_AI_IS_AC_ApP_Shunt")]
        private RadioButton _RB_AI_IS_AC_ApP_Shunt;

        [AccessedThroughProperty("RB_AI_IS_AC_Pf_CT")]
        private RadioButton _RB_AI_IS_AC_Pf_CT;

        [AccessedThroughProperty("RB_AI_IS_AC_Pf_Shunt")]
        private RadioButton _RB_AI_IS_AC_Pf_Shunt;

        [AccessedThroughProperty("Label102")]
        private Label _Label102;

        [AccessedThroughProperty("GroupBox17")]
        private GroupBox _GroupBox17;

        [AccessedThroughProperty("TabPageCal")]
        private TabPage _TabPageCal;

        [AccessedThroughProperty("Label116")]
        private Label _Label116;

        [AccessedThroughProperty("Label142")]
        private Label _Label142;

        [AccessedThroughProperty("GroupBox31")]
        private GroupBox _GroupBox31;

        [AccessedThroughProperty("TB_Cal_LC_AS3S")]
        private TextBox _TB_Cal_LC_AS3S;

        [AccessedThroughProperty("TB_Cal_LC_WSS")]
        private TextBox _TB_Cal_LC_WSS;

        [AccessedThroughProperty("TB_Cal_LC_WAS")]
        private TextBox _TB_Cal_LC_WAS;

        [AccessedThroughProperty("TB_Cal_LC_AS3O")]
        private TextBox _TB_Cal_LC_AS3O;

        [AccessedThroughProperty("TB_Cal_LC_VD01S")]
        private TextBox _TB_Cal_LC_VD01S;

        [AccessedThroughProperty("TB_Cal_LC_AC2O")]
        private TextBox _TB_Cal_LC_AC2O;

        [AccessedThroughProperty("TB_Cal_LC_AC2S")]
        private TextBox _TB_Cal_LC_AC2S;

        [AccessedThroughProperty("TB_Cal_LC_VD01O")]
        private TextBox _TB_Cal_LC_VD01O;

        [AccessedThroughProperty("Label162")]
        private Label _Label162;

        [AccessedThroughProperty("Label163")]
        private Label _Label163;

        [AccessedThroughProperty("Label164")]
        private Label _Label164;

        [AccessedThroughProperty("Label165")]
        private Label _Label165;

        [AccessedThroughProperty("Label166")]
        private Label _Label166;

        [AccessedThroughProperty("Label167")]
        private Label _Label167;

        [AccessedThroughProperty("Label168")]
        private Label _Label168;

        [AccessedThroughProperty("Label169")]
        private Label _Label169;

        [AccessedThroughProperty("Label171")]
        private Label _Label171;

        [AccessedThroughProperty("TB_Cal_LC_VC0S")]
        private TextBox _TB_Cal_LC_VC0S;

        [AccessedThroughProperty("Label172")]
        private Label _Label172;

        [AccessedThroughProperty("TB_Cal_LC_VC1O")]
        private TextBox _TB_Cal_LC_VC1O;

        [AccessedThroughProperty("TB_Cal_LC_VC1S")]
        private TextBox _TB_Cal_LC_VC1S;

        [AccessedThroughProperty("Label173")]
        private Label _Label173;

        [AccessedThroughProperty("Label174")]
        private Label _Label174;

        [AccessedThroughProperty("TB_Cal_LC_VC0O")]
        private TextBox _TB_Cal_LC_VC0O;

        [AccessedThroughProperty("Label117")]
        private Label _Label117;

        [AccessedThroughProperty("Label107")]
        private Label _Label107;

        [AccessedThroughProperty("GroupBox30")]
        private GroupBox _GroupBox30;

        [AccessedThroughProperty("Label138")]
        private Label _Label138;

        [AccessedThroughProperty("Label139")]
        private Label _Label139;

        [AccessedThroughProperty("Label140")]
        private Label _Label140;

        [AccessedThroughProperty("Label141")]
        private Label _Label141;

        [AccessedThroughProperty("Label134")]
        private Label _Label134;

        [AccessedThroughProperty("Label135")]
        private Label _Label135;

        [AccessedThroughProperty("Label136")]
        private Label _Label136;

        [AccessedThroughProperty("Label137")]
        private Label _Label137;

        [AccessedThroughProperty("Label130")]
        private Label _Label130;

        [AccessedThroughProperty("Label131")]
        private Label _Label131;

        [AccessedThroughProperty("Label132")]
        private Label _Label132;

        [AccessedThroughProperty("Label133")]
        private Label _Label133;

        [AccessedThroughProperty("Label109")]
        private Label _Label109;

        [AccessedThroughProperty("Label110")]
        private Label _Label110;

        [AccessedThroughProperty("Label108")]
        private Label _Label108;

        [AccessedThroughProperty("TB_Cal_AC_QscaleL")]
        private TextBox _TB_Cal_AC_QscaleL;

        [AccessedThroughProperty("TB_Cal_AC_SscaleN")]
        private TextBox _TB_Cal_AC_SscaleN;

        [AccessedThroughProperty("TB_Cal_AC_SscaleL")]
        private TextBox _TB_Cal_AC_SscaleL;

        [AccessedThroughProperty("TB_Cal_AC_QscaleN")]
        private TextBox _TB_Cal_AC_QscaleN;

        [AccessedThroughProperty("TB_Cal_AC_PoffsetN")]
        private TextBox _TB_Cal_AC_PoffsetN;

        [AccessedThroughProperty("TB_Cal_AC_PscaleN")]
        private TextBox _TB_Cal_AC_PscaleN;

        [AccessedThroughProperty("TB_Cal_AC_PscaleL")]
        private TextBox _TB_Cal_AC_PscaleL;

        [AccessedThroughProperty("TB_Cal_AC_QoffsetN")]
        private TextBox _TB_Cal_AC_QoffsetN;

        [AccessedThroughProperty("TB_Cal_AC_IoffsetL")]
        private TextBox _TB_Cal_AC_IoffsetL;

        [AccessedThroughProperty("TB_Cal_AC_QoffsetL")]
        private TextBox _TB_Cal_AC_QoffsetL;

        [AccessedThroughProperty("TB_Cal_AC_PoffsetL")]
        private TextBox _TB_Cal_AC_PoffsetL;

        [AccessedThroughProperty("TB_Cal_AC_IoffsetN")]
        private TextBox _TB_Cal_AC_IoffsetN;

        [AccessedThroughProperty("Label126")]
        private Label _Label126;

        [AccessedThroughProperty("Label127")]
        private Label _Label127;

        [AccessedThroughProperty("Label128")]
        private Label _Label128;

        [AccessedThroughProperty("Label129")]
        private Label _Label129;

        [AccessedThroughProperty("Label122")]
        private Label _Label122;

        [AccessedThroughProperty("Label123")]
        private Label _Label123;

        [AccessedThroughProperty("Label124")]
        private Label _Label124;

        [AccessedThroughProperty("Label125")]
        private Label _Label125;

        [AccessedThroughProperty("Label118")]
        private Label _Label118;

        [AccessedThroughProperty("Label119")]
        private Label _Label119;

        [AccessedThroughProperty("Label120")]
        private Label _Label120;

        [AccessedThroughProperty("Label121")]
        private Label _Label121;

        [AccessedThroughProperty("Label111")]
        private Label _Label111;

        [AccessedThroughProperty("Label112")]
        private Label _Label112;

        [AccessedThroughProperty("TB_Cal_AC_Ugain")]
        private TextBox _TB_Cal_AC_Ugain;

        [AccessedThroughProperty("Label113")]
        private Label _Label113;

        [AccessedThroughProperty("TB_Cal_AC_Uoffset")]
        private TextBox _TB_Cal_AC_Uoffset;

        [AccessedThroughProperty("TB_Cal_AC_IgainN")]
        private TextBox _TB_Cal_AC_IgainN;

        [AccessedThroughProperty("Label114")]
        private Label _Label114;

        [AccessedThroughProperty("Label115")]
        private Label _Label115;

        [AccessedThroughProperty("TB_Cal_AC_IgainL")]
        private TextBox _TB_Cal_AC_IgainL;

        [AccessedThroughProperty("Label143")]
        private Label _Label143;

        [AccessedThroughProperty("GroupBox32")]
        private GroupBox _GroupBox32;

        [AccessedThroughProperty("Label179")]
        private Label _Label179;

        [AccessedThroughProperty("TB_Cal_M_VFS")]
        private TextBox _TB_Cal_M_VFS;

        [AccessedThroughProperty("Label189")]
        private Label _Label189;

        [AccessedThroughProperty("TB_Cal_M_DACO")]
        private TextBox _TB_Cal_M_DACO;

        [AccessedThroughProperty("Label190")]
        private Label _Label190;

        [AccessedThroughProperty("Label191")]
        private Label _Label191;

        [AccessedThroughProperty("TB_Cal_M_DACS")]
        private TextBox _TB_Cal_M_DACS;

        [AccessedThroughProperty("CtrlB_Cal_WriteCal")]
        private Button _CtrlB_Cal_WriteCal;

        [AccessedThroughProperty("CtrlB_Cal_ReadCal")]
        private Button _CtrlB_Cal_ReadCal;

        [AccessedThroughProperty("TB_Cal_M_SN")]
        private TextBox _TB_Cal_M_SN;

        [AccessedThroughProperty("CtrlB_Cal_Ram2Rom")]
        private Button _CtrlB_Cal_Ram2Rom;

        [AccessedThroughProperty("CtrlB_Cal_Rom2Ram")]
        private Button _CtrlB_Cal_Rom2Ram;

        [AccessedThroughProperty("Label144")]
        private Label _Label144;

        [AccessedThroughProperty("Label145")]
        private Label _Label145;

        [AccessedThroughProperty("TB_AI_IC_SR")]
        private TextBox _TB_AI_IC_SR;

        [AccessedThroughProperty("TabPageModbusRTU")]
        private TabPage _TabPageModbusRTU;

        [AccessedThroughProperty("GB_Mod_Tcp_Cur")]
        private GroupBox _GB_Mod_Tcp_Cur;

        [AccessedThroughProperty("Label146")]
        private Label _Label146;

        [AccessedThroughProperty("Label103")]
        private Label _Label103;

        [AccessedThroughProperty("GroupBox26")]
        private GroupBox _GroupBox26;

        [AccessedThroughProperty("GroupBox29")]
        private GroupBox _GroupBox29;

        [AccessedThroughProperty("LB_Mod_Rtu_Parity")]
        private ListBox _LB_Mod_Rtu_Parity;

        [AccessedThroughProperty("GroupBox28")]
        private GroupBox _GroupBox28;

        [AccessedThroughProperty("LB_Mod_Rtu_BaudRate")]
        private ListBox _LB_Mod_Rtu_BaudRate;

        [AccessedThroughProperty("GroupBox27")]
        private GroupBox _GroupBox27;

        [AccessedThroughProperty("TB_Mod_Rtu_SlaveID")]
        private TextBox _TB_Mod_Rtu_SlaveID;

        [AccessedThroughProperty("Label104")]
        private Label _Label104;

        [AccessedThroughProperty("Label105")]
        private Label _Label105;

        [AccessedThroughProperty("Label106")]
        private Label _Label106;

        [AccessedThroughProperty("Label154")]
        private Label _Label154;

        [AccessedThroughProperty("Label153")]
        private Label _Label153;

        [AccessedThroughProperty("Label152")]
        private Label _Label152;

        [AccessedThroughProperty("Label151")]
        private Label _Label151;

        [AccessedThroughProperty("Label150")]
        private Label _Label150;

        [AccessedThroughProperty("Label149")]
        private Label _Label149;

        [AccessedThroughProperty("Label148")]
        private Label _Label148;

        [AccessedThroughProperty("Label147")]
        private Label _Label147;

        [AccessedThroughProperty("Label155")]
        private Label _Label155;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_MB_Timeout")]
        private TextBox _TB_Mod_Tcp_Static_MB_Timeout;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_MB_Adr")]
        private TextBox _TB_Mod_Tcp_Static_MB_Adr;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_IF")]
        private TextBox _TB_Mod_Tcp_Static_IF;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_Host")]
        private TextBox _TB_Mod_Tcp_Static_Host;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS2_1")]
        private TextBox _TB_Mod_Tcp_Static_DNS2_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS2_2")]
        private TextBox _TB_Mod_Tcp_Static_DNS2_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS2_3")]
        private TextBox _TB_Mod_Tcp_Static_DNS2_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS2_4")]
        private TextBox _TB_Mod_Tcp_Static_DNS2_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS1_1")]
        private TextBox _TB_Mod_Tcp_Static_DNS1_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS1_2")]
        private TextBox _TB_Mod_Tcp_Static_DNS1_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS1_3")]
        private TextBox _TB_Mod_Tcp_Static_DNS1_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_DNS1_4")]
        private TextBox _TB_Mod_Tcp_Static_DNS1_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_GW_1")]
        private TextBox _TB_Mod_Tcp_Static_GW_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_GW_2")]
        private TextBox _TB_Mod_Tcp_Static_GW_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_GW_3")]
        private TextBox _TB_Mod_Tcp_Static_GW_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_GW_4")]
        private TextBox _TB_Mod_Tcp_Static_GW_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_SM_1")]
        private TextBox _TB_Mod_Tcp_Static_SM_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_SM_2")]
        private TextBox _TB_Mod_Tcp_Static_SM_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_SM_3")]
        private TextBox _TB_Mod_Tcp_Static_SM_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Static_SM_4")]
        private TextBox _TB_Mod_Tcp_Static_SM_4;

        [AccessedThroughProperty("Label156")]
        private Label _Label156;

        [AccessedThroughProperty("Label157")]
        private Label _Label157;

        [AccessedThroughProperty("Label158")]
        private Label _Label158;

        [AccessedThroughProperty("Label159")]
        private Label _Label159;

        [AccessedThroughProperty("Label160")]
        private Label _Label160;

        [AccessedThroughProperty("Label161")]
        private Label _Label161;

        [AccessedThroughProperty("Label170")]
        private Label _Label170;

        [AccessedThroughProperty("Label47")]
        private Label _Label47;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_IF")]
        private TextBox _TB_Mod_Tcp_Cur_IF;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS2_4")]
        private TextBox _TB_Mod_Tcp_Cur_DNS2_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS2_3")]
        private TextBox _TB_Mod_Tcp_Cur_DNS2_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS2_2")]
        private TextBox _TB_Mod_Tcp_Cur_DNS2_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS2_1")]
        private TextBox _TB_Mod_Tcp_Cur_DNS2_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_Host")]
        private TextBox _TB_Mod_Tcp_Cur_Host;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS1_4")]
        private TextBox _TB_Mod_Tcp_Cur_DNS1_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS1_3")]
        private TextBox _TB_Mod_Tcp_Cur_DNS1_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS1_2")]
        private TextBox _TB_Mod_Tcp_Cur_DNS1_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_DNS1_1")]
        private TextBox _TB_Mod_Tcp_Cur_DNS1_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_GW_4")]
        private TextBox _TB_Mod_Tcp_Cur_GW_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_GW_3")]
        private TextBox _TB_Mod_Tcp_Cur_GW_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_GW_2")]
        private TextBox _TB_Mod_Tcp_Cur_GW_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_GW_1")]
        private TextBox _TB_Mod_Tcp_Cur_GW_1;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_SM_4")]
        private TextBox _TB_Mod_Tcp_Cur_SM_4;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_SM_3")]
        private TextBox _TB_Mod_Tcp_Cur_SM_3;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_SM_2")]
        private TextBox _TB_Mod_Tcp_Cur_SM_2;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_SM_1")]
        private TextBox _TB_Mod_Tcp_Cur_SM_1;

        [AccessedThroughProperty("TabPageFW")]
        private TabPage _TabPageFW;

        [AccessedThroughProperty("Label175")]
        private Label _Label175;

        [AccessedThroughProperty("Timer2")]
        private System.Windows.Forms.Timer _Timer2;

        [AccessedThroughProperty("TB_Mod_FW_Bootloader_Status")]
        private TextBox _TB_Mod_FW_Bootloader_Status;

        [AccessedThroughProperty("Label176")]
        private Label _Label176;

        [AccessedThroughProperty("CB_Mod_FW_Bootloader")]
        private CheckBox _CB_Mod_FW_Bootloader;

        [AccessedThroughProperty("Label177")]
        private Label _Label177;

        [AccessedThroughProperty("TB_Cal_AC_MMode")]
        private TextBox _TB_Cal_AC_MMode;

        [AccessedThroughProperty("Label178")]
        private Label _Label178;

        [AccessedThroughProperty("TB_Mod_Tcp_Cur_FW")]
        private TextBox _TB_Mod_Tcp_Cur_FW;

        [AccessedThroughProperty("LB_Mod_Tcp_Cur_FW")]
        private Label _LB_Mod_Tcp_Cur_FW;

        public static string DataStoragePath;

        public static string ApmDevicePathName;

        public static bool ApmDeviceDetected;

        public static string ApmDeviceManufacturer;

        public static string ApmDeviceProductName;

        public static string ApmDeviceProductFirmware;

        // The meter's configuration image (the code reaches up to byte 607) and its calibration image.
        public static byte[] DevMemImgWorking = new byte[1024];

        public static byte[] DevCalImage = new byte[512];

        private bool CalPasswordEntered;

        public static string Brand;

        public static string BrandProdFamilyName;

        public static string BrandProdCodeName;

        public static string BrandWebSite;

        public static string BrandPath;

        public static string BrandInstallPath;
    }
}
