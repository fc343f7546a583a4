' Declares the form's buttons, labels, picture boxes, radio buttons, group boxes, text boxes and a
' progress bar as Friend WithEvents fields of the partial Form1 class, so other parts of the class
' can reach them and bind handlers with Handles clauses. Option Strict Off applies to this file
' only and permits late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each WithEvents field holds Nothing until a control is assigned; reassigning it detaches
    ''' Handles-clause handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents APM_Proc_CtrlB_QS_Bi_mA As System.Windows.Forms.Button
    Friend WithEvents APM_Proc_CtrlB_QS_Bi_uA As System.Windows.Forms.Button
    Friend WithEvents APM_Proc_CtrlB_QS_Uni_mA As System.Windows.Forms.Button
    Friend WithEvents APM_Proc_CtrlB_QS_Uni_uA As System.Windows.Forms.Button
    Friend WithEvents APM_Proc_CtrlB_QS_Bi_V As System.Windows.Forms.Button
    Friend WithEvents APM_Proc_CtrlB_QS_Uni_V As System.Windows.Forms.Button
    Friend WithEvents APM_M2_LB_QS As System.Windows.Forms.Label
    Friend WithEvents CtrlB_Cal_LoadCal As System.Windows.Forms.Button
    Friend WithEvents CtrlB_Cal_StoreCal As System.Windows.Forms.Button
    Friend WithEvents CtrlB_Scale_Lin_Reset As System.Windows.Forms.Button
    ''' <summary>
    ''' The ten alarm-status picture boxes are declared from 10 down to 1, and each is reached by
    ''' its own field name, not by an index.
    ''' </summary>
    Friend WithEvents PicB_Alm_10_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_9_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_8_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_7_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_6_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_5_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_4_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_3_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_2_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents PicB_Alm_1_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents APM_M2_RB_Mode_RT As RadioButton
    Friend WithEvents APM_M2_RB_Mode_RF As RadioButton
    Friend WithEvents APM_M2_GB_TB_F As GroupBox
    Friend WithEvents APM_MS_RB_TB_PPH As RadioButton
    Friend WithEvents APM_MS_RB_TB_RPM As RadioButton
    Friend WithEvents APM_MS_RB_TB_Hz As RadioButton
    Friend WithEvents APM_M2_LB_TB As Label
    Friend WithEvents APM_M2_GB_RI As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label20 As Label
    ''' <summary>
    ''' With Option Strict Off, these text boxes' Text converts implicitly to and from numbers, and
    ''' converting non-numeric Text to a number raises InvalidCastException.
    ''' </summary>
    Friend WithEvents TB_M_UT As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents TB_M_ET As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RB_ED_F As RadioButton
    Friend WithEvents Label58 As Label
    Friend WithEvents RB_ED_R As RadioButton
    Friend WithEvents APM_M2_LB_RI As Label
    Friend WithEvents APM_MS_RB_TB_KHz As RadioButton
    Friend WithEvents APM_M2_GB_TB_T As GroupBox
    Friend WithEvents APM_MS_RB_TB_uS As RadioButton
    Friend WithEvents APM_MS_RB_TB_Min As RadioButton
    Friend WithEvents APM_MS_RB_TB_Sec As RadioButton
    Friend WithEvents APM_MS_RB_TB_mS As RadioButton
    ''' <summary>
    ''' Setting Value outside the Minimum to Maximum range throws ArgumentOutOfRangeException, so
    ''' progress must be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
End Class
