' Holds the field declarations for one part of the main Windows Forms window. The form designer's
' generated code creates and positions the declared controls. The WithEvents radio buttons are
' grouped by name prefix into three sets, alongside labels, panels and a group box. A second block
' holds Shared path, device and brand strings, plus a few private per-instance fields. Because the
' class is Partial, these members merge with Form1's other parts, so any code in the class can
' read or change them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared Friend WithEvents, so event handlers with Handles clauses
    ''' anywhere in Form1 attach to whatever object the field holds. Assigning a new object rewires
    ''' those handlers to it. The RB_Resp_OP2_On_ set has 11 buttons and no _120 member, so code
    ''' that pairs buttons across sets by suffix cannot expect the same members in each set.
    ''' </summary>
    Friend WithEvents RB_Resp_OP2_On_90 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_60 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_30 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_20 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_15 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_10 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_5 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_2 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_1 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_0_5 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_On_0 As Windows.Forms.RadioButton
    Friend WithEvents Label103 As Windows.Forms.Label
    Friend WithEvents Label95 As Windows.Forms.Label
    Friend WithEvents Label94 As Windows.Forms.Label
    Friend WithEvents Label93 As Windows.Forms.Label
    Friend WithEvents Label92 As Windows.Forms.Label
    Friend WithEvents Label90 As Windows.Forms.Label
    Friend WithEvents Label89 As Windows.Forms.Label
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents Label53 As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents Label39 As Windows.Forms.Label
    Friend WithEvents Label32 As Windows.Forms.Label
    Friend WithEvents Label31 As Windows.Forms.Label
    Friend WithEvents Label27 As Windows.Forms.Label
    ''' <summary>
    ''' The RB_Resp_OP1_Off_ set has 12 buttons, including _120, and its first member comes before
    ''' the others rather than last.
    ''' </summary>
    Friend WithEvents RB_Resp_OP1_Off_0 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_120 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_90 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_60 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_30 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_20 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_15 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_10 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_5 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_2 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_1 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP1_Off_0_5 As Windows.Forms.RadioButton
    Friend WithEvents Label117 As Windows.Forms.Label
    Friend WithEvents Label124 As Windows.Forms.Label
    ''' <summary>
    ''' These panels are not numbered in sequence; only the designer code shows which controls each
    ''' one contains.
    ''' </summary>
    Friend WithEvents Panel35 As Windows.Forms.Panel
    Friend WithEvents Panel34 As Windows.Forms.Panel
    Friend WithEvents Panel33 As Windows.Forms.Panel
    Friend WithEvents Panel31 As Windows.Forms.Panel
    ''' <summary>
    ''' The RB_Resp_OP2_Off_ set has the same 12 suffixes as the OP1 Off set.
    ''' </summary>
    Friend WithEvents RB_Resp_OP2_Off_120 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_90 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_60 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_30 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_20 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_15 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_10 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_5 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_2 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_1 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_0_5 As Windows.Forms.RadioButton
    Friend WithEvents RB_Resp_OP2_Off_0 As Windows.Forms.RadioButton
    Friend WithEvents Label125 As Windows.Forms.Label
    Friend WithEvents Label126 As Windows.Forms.Label
    Friend WithEvents Label127 As Windows.Forms.Label
    Friend WithEvents Label146 As Windows.Forms.Label
    Friend WithEvents Label165 As Windows.Forms.Label
    Friend WithEvents Label167 As Windows.Forms.Label
    Friend WithEvents Label168 As Windows.Forms.Label
    Friend WithEvents Label169 As Windows.Forms.Label
    Friend WithEvents Label170 As Windows.Forms.Label
    Friend WithEvents Label171 As Windows.Forms.Label
    Friend WithEvents Label172 As Windows.Forms.Label
    Friend WithEvents Label173 As Windows.Forms.Label
    Friend WithEvents Label174 As Windows.Forms.Label
    Friend WithEvents Label175 As Windows.Forms.Label
    Friend WithEvents GroupBox27 As Windows.Forms.GroupBox

#Region "Window data and Brand data"

    ''' <summary>
    ''' Shared fields have one copy for the whole class, reachable without a Form1 instance. They
    ''' stay Nothing until some code assigns them, so callers must set them before using them.
    ''' </summary>
    Public Shared DataStoragePath As String
    Public Shared ApmDevicePathName As String
    Public Shared ApmDeviceManufacturer As String
    Public Shared ApmDeviceProductName As String

    ''' <summary>
    ''' This field starts as False in each new Form1 instance and is not shared between instances.
    ''' </summary>
    Private CalPasswordEntered As Boolean
    ''' <summary>
    ''' This buffer starts as Nothing rather than an empty string until it is first assigned.
    ''' </summary>
    Private ModbusOutBuffer As String
    ''' <summary>
    ''' TimerMode starts at 0 in each new instance.
    ''' </summary>
    Private TimerMode As Short

    ''' <summary>
    ''' The brand strings are Shared as well, so one assignment is seen by every Form1 instance and
    ''' by any other code that reads them.
    ''' </summary>
    Public Shared Brand As String
    Public Shared BrandProdFamilyName As String
    Public Shared BrandWebSite As String
    Public Shared BrandPath As String
    Public Shared BrandInstallPath As String

#End Region

End Class
