''' <summary>
''' The shunt meter's own bytes (see common/OldLayout.vb): 0 bit 1 user scale (46 scale, 50 offset),
''' 60 display zero threshold, as 015's converters read them; the shunt where the current meters
''' keep their external transformer: 0 bit 6 shunt fitted, 160 its current (A), 164 its voltage
''' (mV), 176 its resistance (mOhm), and in byte 9, which the old layout leaves free, bit 0 set
''' when the resistance is entered rather than the voltage.
''' </summary>
Partial Module Functions

    ''' <summary>The unit the display shows: amps through a shunt, else the millivolts measured.</summary>
    Public Function ReturnDefaulttext() As String
        If Form1.RadioButton15.Checked Then
            ReturnDefaulttext = "AMPS"
        Else
            ReturnDefaulttext = "mV  "
        End If
    End Function

    Public Sub GoLoadModelDefaults()
        Convert_Double_To_Array(DevMemImgWorking, 1, 46)
        Convert_Double_To_Array(DevMemImgWorking, 100, 160)
        Convert_Double_To_Array(DevMemImgWorking, 6, 164)
        Convert_Double_To_Array(DevMemImgWorking, 0.06, 176)
    End Sub

    Public Sub TransferModelFormToDevMemImgWorking()
        If Form1.RadioButton3.Checked Then DevMemImgWorking(0) = DevMemImgWorking(0) Or &H2
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox4.Text), 46)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox3.Text), 50)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox17.Text), 60)
        If Form1.RadioButton15.Checked Then DevMemImgWorking(0) = DevMemImgWorking(0) Or &H40
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox15.Text), 160)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox16.Text), 164)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox13.Text), 176)
        If Form1.RadioButton16.Checked Then DevMemImgWorking(9) = 1 Else DevMemImgWorking(9) = 0
    End Sub

    Public Sub TransferModelDevMemImgWorkingToForm()
        Form1.RadioButton3.Checked = (DevMemImgWorking(0) And &H2) <> 0
        Form1.RadioButton4.Checked = Not Form1.RadioButton3.Checked
        Form1.TextBox4.Text = GetFloat(46)
        Form1.TextBox3.Text = GetFloat(50)
        Form1.TextBox17.Text = GetFloat(60)
        Form1.RadioButton15.Checked = (DevMemImgWorking(0) And &H40) <> 0
        Form1.RadioButton14.Checked = Not Form1.RadioButton15.Checked
        ' The box entered is filled first, then the current, whose change works the other box out
        ' from them; that box then takes its stored value, so all three end on the stored values.
        Form1.RadioButton16.Checked = (DevMemImgWorking(9) And 1) <> 0
        Form1.RadioButton13.Checked = Not Form1.RadioButton16.Checked
        If Form1.RadioButton16.Checked Then Form1.TextBox13.Text = GetFloat(176) Else Form1.TextBox16.Text = GetFloat(164)
        Form1.TextBox15.Text = GetFloat(160)
        If Form1.RadioButton16.Checked Then Form1.TextBox16.Text = GetFloat(164) Else Form1.TextBox13.Text = GetFloat(176)
    End Sub

End Module
