' Declares, as part of the Form1 window class, a set of Windows Forms controls (check boxes, text
' boxes, labels, group boxes and radio buttons) as Friend WithEvents fields. Friend makes each
' control reachable from anywhere in the same assembly. WithEvents lets methods bind to a
' control's events through Handles clauses, and those bindings follow whatever control is assigned
' to the field. Each field is Nothing until a control is assigned to it.
Imports System.IO.Ports
Imports System.Math

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Reassigning any of these fields detaches Handles-bound event methods from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents CB_BarGraph_BGS_Centre As CheckBox
    Friend WithEvents CB_BarGraph_BGS_Percent As CheckBox
    Friend WithEvents CB_BarGraph_BGS_Peak_Hold As CheckBox
    Friend WithEvents CB_BarGraph_BGS_Peak_Digit As CheckBox
    Friend WithEvents TB_BarGraph_BGS_Disp_Max As TextBox
    Friend WithEvents TB_BarGraph_BGS_Disp_Min As TextBox
    Friend WithEvents Label91 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' The group boxes and radio buttons are separate fields, so each one must be assigned on its
    ''' own before it can be used.
    ''' </summary>
    Friend WithEvents GB_Outputs_Digital_2 As GroupBox
    Friend WithEvents RB_Outputs_Digital_2_NC As RadioButton
    Friend WithEvents RB_Outputs_Digital_2_NO As RadioButton
    Friend WithEvents GB_Outputs_Type_2 As GroupBox
    Friend WithEvents RB_Outputs_Type_2_Dig As RadioButton
    Friend WithEvents RB_Outputs_Type_2_Ana As RadioButton
    Friend WithEvents LB_Outputs_Range_2 As Label
    Friend WithEvents GB_Outputs_Range_2 As GroupBox
    Friend WithEvents TB_Outputs_2_Range_20 As TextBox
    Friend WithEvents TB_Outputs_2_Range_4 As TextBox
    Friend WithEvents Label181 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents LB_Outputs_Digital_2 As Label
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents LB_Outputs_Type_1 As Label
    Friend WithEvents Label166 As Label
    Friend WithEvents LB_Scale_SO As Label
    ''' <summary>
    ''' Text boxes and labels are declared out of numeric order, which has no effect because field
    ''' order does not change behaviour.
    ''' </summary>
    Friend WithEvents TB_Cal_66 As TextBox
    Friend WithEvents LB_Cal_66 As Label
    Friend WithEvents TB_Cal_65 As TextBox
    Friend WithEvents LB_Cal_65 As Label
    Friend WithEvents TB_Cal_64 As TextBox
    Friend WithEvents LB_Cal_64 As Label
    Friend WithEvents TB_Cal_62 As TextBox
    Friend WithEvents TB_Cal_61 As TextBox
    Friend WithEvents TB_Cal_60 As TextBox
    Friend WithEvents TB_Cal_63 As TextBox
    Friend WithEvents LB_Cal_62 As Label
    Friend WithEvents LB_Cal_60 As Label
    Friend WithEvents LB_Cal_61 As Label
    Friend WithEvents LB_Cal_63 As Label
    Friend WithEvents TB_Cal_58 As TextBox
    Friend WithEvents TB_Cal_57 As TextBox
    Friend WithEvents TB_Cal_56 As TextBox
    Friend WithEvents TB_Cal_54 As TextBox
    Friend WithEvents TB_Cal_51 As TextBox
    Friend WithEvents TB_Cal_59 As TextBox
    Friend WithEvents TB_Cal_55 As TextBox
    Friend WithEvents TB_Cal_53 As TextBox
    Friend WithEvents LB_Cal_58 As Label
    Friend WithEvents LB_Cal_56 As Label
    Friend WithEvents LB_Cal_54 As Label
    Friend WithEvents LB_Cal_57 As Label
    Friend WithEvents LB_Cal_59 As Label
    Friend WithEvents LB_Cal_55 As Label
    Friend WithEvents LB_Cal_53 As Label
    Friend WithEvents LB_Cal_51 As Label
    Friend WithEvents LB_Cal_49 As Label
    Friend WithEvents TB_Cal_48 As TextBox
    Friend WithEvents LB_Cal_52 As Label
    Friend WithEvents TB_Cal_49 As TextBox
End Class
