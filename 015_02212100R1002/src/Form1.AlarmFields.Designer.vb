Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents RB_Resp_D_Fast As RadioButton
    Friend WithEvents RB_Resp_D_Medium As RadioButton
    Friend WithEvents RB_Resp_D_Slow As RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents LB_Gen_Intensity As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Track_Gen_Intensity As TrackBar
    Friend WithEvents Label85 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RB_Gen_DC_Green As RadioButton
    Friend WithEvents RB_Gen_DC_Red As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents GB_Alm_A As GroupBox
    Friend WithEvents CtrlB_Alm_A_Mess_Edit As Button
    Friend WithEvents Lab_Alm_A_Mess_Text As Label
    Friend WithEvents Panel_Alm_A_LED_Flash As Panel
    Friend WithEvents RB_Alm_A_LED_Steady As RadioButton
    Friend WithEvents RB_Alm_A_LED_Flash As RadioButton
    Friend WithEvents CB_Alm_A_Mess_Enab As CheckBox
    Friend WithEvents Panel_Alm_A_LED_Col As Panel
    Friend WithEvents RB_Alm_A_LED_Green As RadioButton
    Friend WithEvents RB_Alm_A_LED_Red As RadioButton
    Friend WithEvents CB_Alm_A_LED_Enab As CheckBox
    Friend WithEvents LB_Alm_T As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents LB_Alm_A As Label
    Friend WithEvents RB_Alm_A_LED_White As RadioButton
    Friend WithEvents RB_Alm_A_LED_Off As RadioButton
    Friend WithEvents RB_Resp_Dac_VSlow As RadioButton
    Friend WithEvents RB_Resp_Dac_Fast As RadioButton
    Friend WithEvents RB_Resp_Dac_Medium As RadioButton
    Friend WithEvents RB_Resp_Dac_Slow As RadioButton
    Friend WithEvents RB_Gen_DC_White As RadioButton
    Friend WithEvents RB_Gen_DC_Off As RadioButton
End Class
