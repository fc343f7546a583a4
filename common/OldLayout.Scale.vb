''' <summary>
''' The bytes of the old-layout meters with a voltage / current input, a Scale tab and advanced
''' alarm values (002, 014), as 015's APM_MICRO_Convert_Old_Rev_MemMap reads them:
'''   8        input: 0 voltage, 1 current
'''   3        bit 3 alarm 1 advanced (a bit the converters leave free)
'''   82-94    alarm 1 advanced values: top upper, top lower, bottom upper, bottom lower
'''   184 / 264 the scale table's inputs / outputs, 20 floats each; 344 / 424 each row's slope and
'''            offset from the row before; 504 the number of rows in use less one
''' </summary>
Partial Module Functions

    Public Function ReturnDefaulttext() As String
        ReturnDefaulttext = "V  %"
    End Function

    Public Sub GoLoadScaleDefaults()
        Convert_Double_To_Array(DevMemImgWorking, 450, 82)
        Convert_Double_To_Array(DevMemImgWorking, 445.5, 86)
        Convert_Double_To_Array(DevMemImgWorking, 300, 90)
        Convert_Double_To_Array(DevMemImgWorking, 300, 94)
        ' Two points, 0 to 10 in giving 0 to 100 shown, with the slopes the form then works out.
        DevMemImgWorking(504) = 1
        Convert_Double_To_Array(DevMemImgWorking, 10, 188)
        Convert_Double_To_Array(DevMemImgWorking, 100, 268)
        Convert_Double_To_Array(DevMemImgWorking, 1, 344)
        Convert_Double_To_Array(DevMemImgWorking, 10, 348)
        Convert_Double_To_Array(DevMemImgWorking, 10, 352)
        Form1.Panel5.Visible = True
    End Sub

    Public Sub TransferScaleFormToDevMemImgWorking()
        Dim LP As Integer
        Dim Slope As Double

        If Form1.RadioButton13.Checked Then DevMemImgWorking(8) = 1 Else DevMemImgWorking(8) = 0
        If Form1.CheckBox11.Checked Then DevMemImgWorking(3) = DevMemImgWorking(3) Or &H8
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox15.Text), 82)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox16.Text), 86)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox17.Text), 90)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox18.Text), 94)

        DevMemImgWorking(504) = Form1.TrackBar10.Value - 1
        For LP = 0 To 19
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(FormActions.Get_Lin_In_Ref(LP).Text), 184 + 4 * LP)
            Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(FormActions.Get_Lin_Out_Ref(LP).Text), 264 + 4 * LP)
        Next LP
        ' As 015 works them out: row 0 passes the input through, each later row is the line
        ' from the row before.
        Convert_Double_To_Array(DevMemImgWorking, 1, 344)
        Convert_Double_To_Array(DevMemImgWorking, 0, 424)
        For LP = 1 To 19
            Slope = 0
            If Convert_Array_To_Double(DevMemImgWorking, 184 + 4 * LP) <> Convert_Array_To_Double(DevMemImgWorking, 180 + 4 * LP) Then
                Slope = (Convert_Array_To_Double(DevMemImgWorking, 264 + 4 * LP) - Convert_Array_To_Double(DevMemImgWorking, 260 + 4 * LP)) /
                        (Convert_Array_To_Double(DevMemImgWorking, 184 + 4 * LP) - Convert_Array_To_Double(DevMemImgWorking, 180 + 4 * LP))
            End If
            Convert_Double_To_Array(DevMemImgWorking, Slope, 344 + 4 * LP)
            Convert_Double_To_Array(DevMemImgWorking, Convert_Array_To_Double(DevMemImgWorking, 260 + 4 * LP) -
                                    Slope * Convert_Array_To_Double(DevMemImgWorking, 180 + 4 * LP), 424 + 4 * LP)
        Next LP
    End Sub

    Public Sub TransferScaleDevMemImgWorkingToForm()
        Dim LP As Integer

        Form1.RadioButton13.Checked = DevMemImgWorking(8) = 1
        Form1.RadioButton14.Checked = DevMemImgWorking(8) <> 1
        Form1.CheckBox11.Checked = (DevMemImgWorking(3) And &H8) <> 0
        Form1.TextBox15.Text = GetFloat(82)
        Form1.TextBox16.Text = GetFloat(86)
        Form1.TextBox17.Text = GetFloat(90)
        Form1.TextBox18.Text = GetFloat(94)

        SetTrackBar(Form1.TrackBar10, DevMemImgWorking(504) + 1)
        For LP = 0 To 19
            FormActions.Get_Lin_In_Ref(LP).Text = GetFloat(184 + 4 * LP)
            FormActions.Get_Lin_Out_Ref(LP).Text = GetFloat(264 + 4 * LP)
        Next LP
        Form1.UpdateSTrack_ScaleValues()
    End Sub

End Module
