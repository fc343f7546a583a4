' Declares the form's controls as fields, grouped into regions for the general tabs, the APM_M2
' tab and the Scaling tab, and holds no logic of its own. Every field is Friend WithEvents. Any
' Form1 method whose Handles clause names one of these fields is attached to that control's
' events. The attachment moves to the new object each time the field is assigned.
Imports System.Security.Permissions
Imports System.IO.Ports
Imports System.ComponentModel.DefaultValueAttribute
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Global Controls "

    ''' <summary>
    ''' A WithEvents field stays Nothing until an instance is assigned, so reading its members
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents TC_Alm As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' WinForms makes radio buttons that share one parent container mutually exclusive. The On/Off
    ''' and 70/45 choices for OP1 therefore exclude each other only as far as they are placed in
    ''' common containers.
    ''' </summary>
    Friend WithEvents RB_Resp_OP1_On_70 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_On_45 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_70 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_45 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents RB_Resp_OP2_On_70 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_45 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_70 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_45 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread rather than the UI thread, so a handler
    ''' for it must marshal through Invoke before touching any control declared here.
    ''' </summary>
    Friend WithEvents SerialPort1 As SerialPort
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread. Its handler may update controls
    ''' directly, but the form stops responding while the handler runs.
    ''' </summary>
    Friend WithEvents Timer_BarGraph As System.Windows.Forms.Timer

#End Region

#Region " APM_M2 Controls "
    Friend WithEvents TabPage_APM_M2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The NC/NO pair offers two exclusive settings for digital output 1 when both buttons sit in
    ''' one container.
    ''' </summary>
    Friend WithEvents RB_Outputs_Digital_1_NC As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Outputs_Digital_1_NO As System.Windows.Forms.RadioButton
    Friend WithEvents LB_Outputs_Digital_1 As System.Windows.Forms.Label
#End Region

#Region " Scaling "
    Friend WithEvents TabPage_Scaling As System.Windows.Forms.TabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents CtrlB_Disp_Def_Mess_Edit As System.Windows.Forms.Button
    Friend WithEvents Lab_Disp_Def_Mess_Edit As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Four options numbered 0 to 3. If they share a container, at most one is checked at a time.
    ''' </summary>
    Friend WithEvents RB_Disp_LDP_0 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Disp_LDP_1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Disp_LDP_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Disp_LDP_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Panel_Scale_Lin As System.Windows.Forms.Panel
    Friend WithEvents LB_Scale_Lin As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Lin_Lab_18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lin_In_n, Lin_Out_n and Lin_Lab_n share a numeric suffix that marks one row. The fields are
    ''' not declared in numeric order, and field order has no effect on on-screen position, which
    ''' comes from each control's Location or Dock.
    ''' </summary>
    Friend WithEvents Lin_Out_18 As System.Windows.Forms.TextBox
    Friend WithEvents Lin_In_18 As System.Windows.Forms.TextBox
    Friend WithEvents Lin_Lab_17 As System.Windows.Forms.Label
    Friend WithEvents Panel_Scale_Lin_Graph As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Lin_Out_17 As System.Windows.Forms.TextBox
    Friend WithEvents Lin_In_17 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Lin_Lab_16 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Lin_Out_19 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Lin_Out_16 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Lin_In_19 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Lin_Lab_0 As System.Windows.Forms.Label
#End Region

End Class
