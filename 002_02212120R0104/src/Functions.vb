''' <summary>
''' The flow meter's own bytes (see common/OldLayout.vb): its input, Scale tab and advanced alarm
''' values as the voltage / current parts keep them (common/OldLayout.Scale.vb), and in bytes the
''' old layout leaves free the display units (9: 0 US gallons, 1 litres per minute, 2 cubic metres
''' per hour) and the pool volume (180, a float). Alarm 2's hysteresis byte holds its sensitivity
''' step (0 high, 1 medium, 2 low).
''' </summary>
Partial Module Functions

    Public Sub GoLoadModelDefaults()
        DevMemImgWorking(8) = 0                         ' voltage input
        DevMemImgWorking(9) = 2                         ' cubic metres per hour
        DevMemImgWorking(154) = 1                       ' medium sensitivity
        GoLoadScaleDefaults()
    End Sub

    Public Sub TransferModelFormToDevMemImgWorking()
        TransferScaleFormToDevMemImgWorking()
        DevMemImgWorking(9) = 0
        If Form1.RB_LPM.Checked Then DevMemImgWorking(9) = 1
        If Form1.RB_M3PH.Checked Then DevMemImgWorking(9) = 2
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox3.Text), 180)
    End Sub

    Public Sub TransferModelDevMemImgWorkingToForm()
        TransferScaleDevMemImgWorkingToForm()
        Select Case DevMemImgWorking(9)
            Case 1
                Form1.RB_LPM.Checked = True
            Case 2
                Form1.RB_M3PH.Checked = True
            Case Else
                Form1.RB_GPM.Checked = True
        End Select
        Form1.TextBox3.Text = GetFloat(180)
    End Sub

End Module
