''' <summary>
''' The 512-byte settings memory of the old-layout meters (022121 R01.xx: 002, 011, 014) and the
''' controls their forms share. The layout is the one 015 reads when it converts their files
''' (015 APM_M2.vb, APM_AllModels_Convert_Old_Rev_MemMap):
'''   0        bits 2-3 default backlight (0 off, 1 red, 2 green, 3 white), bit 4 peak display,
'''            bit 5 peak hold (bits 1 and 6 belong to the models)
'''   1        bits 0-1 decimal places (0 = three .. 3 = none), bit 2 bar graph text shown X10
'''   2 / 4    alarm 1 / 2: bit 0 digital output, bit 2 switch output, bit 3 output off, bit 4 change
'''            backlight, bits 5-6 its colour, bit 7 show message
'''   3 / 5    alarm 1 / 2: bits 0-1 above, below, between, outside; bit 2 steady
'''   6        bit 0 percentage bar, bit 1 centre zero
'''   16-19    display text; 20 / 22 / 24 backlight brightness (red, green, white)
'''   26 / 28  bar graph maximum / minimum (16 bits); 30-45 bar graph scale text
'''   55 / 56 / 57 bar, digit and alarm response; 58 peak time (2^n - 1), 59 peak step
'''   64-111   alarm 1: 64 text, 68/70/72 brightness, 74 / 78 the 4 / 20 mA values, 98 / 102 set
'''            points, 106 hysteresis (4-byte floats); alarm 2 the same from 112
''' Numbers are the 4-byte floats of Convert_Double_To_Array. Each part adds its own bytes in
''' GoLoadModelDefaults, TransferModelFormToDevMemImgWorking and TransferModelDevMemImgWorkingToForm.
''' </summary>
Partial Module Functions

    Public Sub GoLoadDefaults()
        Dim LP As Integer

        For LP = 0 To 511
            DevMemImgWorking(LP) = 0
        Next LP
        PutText(16, ReturnDefaulttext(), 4)
        DevMemImgWorking(0) = &HC                       ' white backlight
        DevMemImgWorking(20) = 191
        DevMemImgWorking(22) = 191
        DevMemImgWorking(24) = 191
        PutWord(26, 600)
        PutWord(28, 0)
        PutText(30, " 6004503001500  ", 16)
        DevMemImgWorking(55) = 1
        DevMemImgWorking(56) = 3
        DevMemImgWorking(57) = 3
        DevMemImgWorking(58) = 31
        DevMemImgWorking(59) = 5
        ' Both alarms: digital output, active above 450 (300 for the second set point), flashing.
        For LP = 0 To 48 Step 48
            DevMemImgWorking(2 + LP \ 24) = &H1
            PutText(64 + LP, "AL " & (1 + LP \ 48), 4)
            DevMemImgWorking(68 + LP) = 191
            DevMemImgWorking(70 + LP) = 191
            DevMemImgWorking(72 + LP) = 191
            Convert_Double_To_Array(DevMemImgWorking, 0, 74 + LP)
            Convert_Double_To_Array(DevMemImgWorking, 600, 78 + LP)
            Convert_Double_To_Array(DevMemImgWorking, 450, 98 + LP)
            Convert_Double_To_Array(DevMemImgWorking, 300, 102 + LP)
            DevMemImgWorking(106 + LP) = 5
        Next LP
        GoLoadModelDefaults()
    End Sub

    Public Sub TransferFormToDevMemImgWorking()
        Dim LP As Integer

        ' The flag bytes are built again from the form.
        For LP = 0 To 6
            DevMemImgWorking(LP) = 0
        Next LP

        'Display
        PutText(16, Form1.TextDef.Text, 4)
        If Form1.RB_DP2.Checked Then DevMemImgWorking(1) = 1
        If Form1.RB_DP1.Checked Then DevMemImgWorking(1) = 2
        If Form1.RB_DP0.Checked Then DevMemImgWorking(1) = 3
        If Form1.Label76.Visible Then DevMemImgWorking(1) = DevMemImgWorking(1) Or &H4

        'Backlight
        If Form1.RadioButton5.Checked Then DevMemImgWorking(0) = &H4
        If Form1.RadioButton7.Checked Then DevMemImgWorking(0) = &H8
        If Form1.RadioButton8.Checked Then DevMemImgWorking(0) = &HC
        DevMemImgWorking(20) = Form1.TrackBar1.Value
        DevMemImgWorking(22) = Form1.TrackBar1.Value
        DevMemImgWorking(24) = Form1.TrackBar1.Value

        'Bar graph
        If Form1.CheckBox7.Checked Then DevMemImgWorking(0) = DevMemImgWorking(0) Or &H10
        If Form1.CheckBox8.Checked Then DevMemImgWorking(0) = DevMemImgWorking(0) Or &H20
        If Form1.CheckBox9.Checked Then DevMemImgWorking(6) = DevMemImgWorking(6) Or &H1
        If Form1.CheckBox10.Checked Then DevMemImgWorking(6) = DevMemImgWorking(6) Or &H2
        PutWord(26, CDbl_Chk(Form1.TextBox2.Text))
        PutWord(28, CDbl_Chk(Form1.TextBox1.Text))
        PutText(30, Form1.MinMax1.Text, 4)
        PutText(34, Form1.MinMax2.Text, 3)
        PutText(37, Form1.MinMax3.Text, 3)
        PutText(40, Form1.MinMax4.Text, 3)
        PutText(43, Form1.MinMax5.Text, 3)

        'Response
        DevMemImgWorking(55) = Form1.TrackBar5.Value
        DevMemImgWorking(56) = Form1.TrackBar4.Value
        DevMemImgWorking(57) = Form1.TrackBar6.Value
        DevMemImgWorking(58) = Math.Max(1, 2 ^ Form1.TrackBar7.Value - 1)
        DevMemImgWorking(59) = Form1.TrackBar7.Value

        'Alarm 1
        PutAlarmFlags(2, Form1.RadioButton19.Checked, Form1.CheckBox1.Checked, Form1.RadioButton21.Checked, Form1.CheckBox2.Checked,
                      Form1.RadioButton25.Checked, Form1.RadioButton24.Checked, Form1.RadioButton23.Checked, Form1.CheckBox3.Checked,
                      Form1.RadioButton32.Checked, Form1.RadioButton31.Checked, Form1.RadioButton27.Checked, Form1.RadioButton11.Checked)
        PutText(64, Form1.TextOp1.Text, 4)
        DevMemImgWorking(68) = Form1.TrackBar8.Value
        DevMemImgWorking(70) = Form1.TrackBar8.Value
        DevMemImgWorking(72) = Form1.TrackBar8.Value
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox9.Text), 74)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox10.Text), 78)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox6.Text), 98)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox5.Text), 102)
        DevMemImgWorking(106) = Form1.TrackBar2.Value

        'Alarm 2
        PutAlarmFlags(4, Form1.RadioButton49.Checked, Form1.CheckBox6.Checked, Form1.RadioButton45.Checked, Form1.CheckBox5.Checked,
                      Form1.RadioButton43.Checked, Form1.RadioButton42.Checked, Form1.RadioButton41.Checked, Form1.CheckBox4.Checked,
                      Form1.RadioButton36.Checked, Form1.RadioButton35.Checked, Form1.RadioButton34.Checked, Form1.RadioButton9.Checked)
        PutText(112, Form1.TextOp2.Text, 4)
        DevMemImgWorking(116) = Form1.TrackBar9.Value
        DevMemImgWorking(118) = Form1.TrackBar9.Value
        DevMemImgWorking(120) = Form1.TrackBar9.Value
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox12.Text), 122)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox11.Text), 126)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox8.Text), 146)
        Convert_Double_To_Array(DevMemImgWorking, CDbl_Chk(Form1.TextBox7.Text), 150)
        DevMemImgWorking(154) = Form1.TrackBar3.Value

        TransferModelFormToDevMemImgWorking()
    End Sub

    Public Sub TransferDevMemImgWorkingToForm()
        ' The model's controls go first: its input buttons swap the display text, which then
        ' comes from memory.
        TransferModelDevMemImgWorkingToForm()

        'Display
        Select Case DevMemImgWorking(1) And &H3
            Case 0
                Form1.RB_DP3.Checked = True
            Case 1
                Form1.RB_DP2.Checked = True
            Case 2
                Form1.RB_DP1.Checked = True
            Case Else
                Form1.RB_DP0.Checked = True
        End Select
        Form1.TextDef.Text = GetText(16, 4)

        'Backlight
        Select Case DevMemImgWorking(0) And &HC
            Case &H4
                Form1.RadioButton5.Checked = True
            Case &H8
                Form1.RadioButton7.Checked = True
            Case &HC
                Form1.RadioButton8.Checked = True
            Case Else
                Form1.RadioButton6.Checked = True
        End Select
        SetTrackBar(Form1.TrackBar1, DevMemImgWorking(20 + 2 * Math.Max(0, ((DevMemImgWorking(0) And &HC) \ 4) - 1)))

        'Bar graph: the scale text follows from these through MinMaxChanged
        Form1.CheckBox7.Checked = (DevMemImgWorking(0) And &H10) <> 0
        Form1.CheckBox8.Checked = (DevMemImgWorking(0) And &H20) <> 0
        Form1.CheckBox9.Checked = (DevMemImgWorking(6) And &H1) <> 0
        Form1.CheckBox10.Checked = (DevMemImgWorking(6) And &H2) <> 0
        Form1.TextBox2.Text = CStr(GetWord(26))
        Form1.TextBox1.Text = CStr(GetWord(28))

        'Response
        SetTrackBar(Form1.TrackBar5, DevMemImgWorking(55))
        SetTrackBar(Form1.TrackBar4, DevMemImgWorking(56))
        SetTrackBar(Form1.TrackBar6, DevMemImgWorking(57))
        SetTrackBar(Form1.TrackBar7, DevMemImgWorking(59))

        'Alarm 1
        ShowAlarmFlags(2, Form1.RadioButton19, Form1.RadioButton20, Form1.CheckBox1, Form1.RadioButton21, Form1.RadioButton22, Form1.CheckBox2,
                       {Form1.RadioButton26, Form1.RadioButton25, Form1.RadioButton24, Form1.RadioButton23}, Form1.CheckBox3,
                       {Form1.RadioButton33, Form1.RadioButton32, Form1.RadioButton31, Form1.RadioButton27}, Form1.RadioButton11, Form1.RadioButton12)
        Form1.TextOp1.Text = GetText(64, 4)
        SetTrackBar(Form1.TrackBar8, DevMemImgWorking(68))
        Form1.TextBox9.Text = GetFloat(74)
        Form1.TextBox10.Text = GetFloat(78)
        Form1.TextBox6.Text = GetFloat(98)
        Form1.TextBox5.Text = GetFloat(102)
        SetTrackBar(Form1.TrackBar2, DevMemImgWorking(106))

        'Alarm 2
        ShowAlarmFlags(4, Form1.RadioButton49, Form1.RadioButton50, Form1.CheckBox6, Form1.RadioButton45, Form1.RadioButton46, Form1.CheckBox5,
                       {Form1.RadioButton44, Form1.RadioButton43, Form1.RadioButton42, Form1.RadioButton41}, Form1.CheckBox4,
                       {Form1.RadioButton37, Form1.RadioButton36, Form1.RadioButton35, Form1.RadioButton34}, Form1.RadioButton9, Form1.RadioButton10)
        Form1.TextOp2.Text = GetText(112, 4)
        SetTrackBar(Form1.TrackBar9, DevMemImgWorking(116))
        Form1.TextBox12.Text = GetFloat(122)
        Form1.TextBox11.Text = GetFloat(126)
        Form1.TextBox8.Text = GetFloat(146)
        Form1.TextBox7.Text = GetFloat(150)
        SetTrackBar(Form1.TrackBar3, DevMemImgWorking(154))

        UpdateScrollBarValues()
    End Sub

    ''' <summary>
    ''' Each slider's label: brightness in percent, hysteresis in percent (002's alarm 2 slider has
    ''' three sensitivity steps instead), response times at 0.086 s a step and the peak time,
    ''' (2^n - 1) * 2 s, as 015 shows them.
    ''' </summary>
    Public Sub UpdateScrollBarValues()
        Form1.TrackBar1Label.Text = Format(Form1.TrackBar1.Value * 100 / 255, "##0") & "%"
        Form1.TrackBar8Label.Text = Format(Form1.TrackBar8.Value * 100 / 255, "##0") & "%"
        Form1.TrackBar9Label.Text = Format(Form1.TrackBar9.Value * 100 / 255, "##0") & "%"
        Form1.TrackBar2Label.Text = Form1.TrackBar2.Value & "%"
        If Form1.TrackBar3.Maximum = 2 Then
            Form1.TrackBar3Label.Text = Choose(Form1.TrackBar3.Value + 1, "High", "Medium", "Low")
        Else
            Form1.TrackBar3Label.Text = Form1.TrackBar3.Value & "%"
        End If
        Form1.TrackBar4Label.Text = FormatTime((Form1.TrackBar4.Value + 1) * 0.086)
        Form1.TrackBar5Label.Text = FormatTime((Form1.TrackBar5.Value + 1) * 0.086)
        Form1.TrackBar6Label.Text = FormatTime((Form1.TrackBar6.Value + 1) * 0.086)
        Form1.TrackBar7Label.Text = FormatTime((2 ^ Form1.TrackBar7.Value - 1) * 2)
    End Sub

    Private Sub PutAlarmFlags(ByVal Index As Integer, ByVal Digital As Boolean, ByVal Switch As Boolean, ByVal OutputOff As Boolean,
                              ByVal Backlight As Boolean, ByVal Red As Boolean, ByVal Green As Boolean, ByVal White As Boolean,
                              ByVal Message As Boolean, ByVal Below As Boolean, ByVal Between As Boolean, ByVal Outside As Boolean,
                              ByVal Steady As Boolean)
        DevMemImgWorking(Index) = (Digital And &H1) Or (Switch And &H4) Or (OutputOff And &H8) Or (Backlight And &H10) Or
                                  (Red And &H20) Or (Green And &H40) Or (White And &H60) Or (Message And &H80)
        DevMemImgWorking(Index + 1) = (Below And 1) Or (Between And 2) Or (Outside And 3) Or (Steady And &H4)
    End Sub

    ''' <summary>Colours and conditions are given in code order (off, red, green, white; above, below, between, outside).</summary>
    Private Sub ShowAlarmFlags(ByVal Index As Integer, ByVal Digital As RadioButton, ByVal Analogue As RadioButton, ByVal Switch As CheckBox,
                               ByVal OutputOff As RadioButton, ByVal OutputOn As RadioButton, ByVal Backlight As CheckBox,
                               ByVal Colours() As RadioButton, ByVal Message As CheckBox, ByVal Conditions() As RadioButton,
                               ByVal Steady As RadioButton, ByVal Flash As RadioButton)
        Digital.Checked = (DevMemImgWorking(Index) And &H1) <> 0
        Analogue.Checked = Not Digital.Checked
        Switch.Checked = (DevMemImgWorking(Index) And &H4) <> 0
        OutputOff.Checked = (DevMemImgWorking(Index) And &H8) <> 0
        OutputOn.Checked = Not OutputOff.Checked
        Backlight.Checked = (DevMemImgWorking(Index) And &H10) <> 0
        Colours((DevMemImgWorking(Index) \ 32) And 3).Checked = True
        Message.Checked = (DevMemImgWorking(Index) And &H80) <> 0
        Conditions(DevMemImgWorking(Index + 1) And 3).Checked = True
        Steady.Checked = (DevMemImgWorking(Index + 1) And &H4) <> 0
        Flash.Checked = Not Steady.Checked
    End Sub

    Friend Sub SetTrackBar(ByVal Bar As TrackBar, ByVal Value As Integer)
        Bar.Value = Math.Min(Bar.Maximum, Math.Max(Bar.Minimum, Value))
    End Sub

    ''' <summary>Text padded or cut to Length characters.</summary>
    Friend Sub PutText(ByVal Location As Integer, ByVal Text As String, ByVal Length As Integer)
        Dim LP As Integer
        Text = Mid(Text & Space(Length), 1, Length)
        For LP = 0 To Length - 1
            DevMemImgWorking(Location + LP) = CByte(Asc(Mid(Text, LP + 1, 1)) And &HFF)
        Next LP
    End Sub

    Friend Function GetText(ByVal Location As Integer, ByVal Length As Integer) As String
        Dim LP As Integer
        GetText = ""
        For LP = 0 To Length - 1
            GetText = GetText & Chr(DevMemImgWorking(Location + LP))
        Next LP
    End Function

    Private Sub PutWord(ByVal Location As Integer, ByVal Value As Double)
        Dim Word As Integer = CInt(Math.Max(-32768, Math.Min(32767, Value))) And &HFFFF
        DevMemImgWorking(Location) = Word And &HFF
        DevMemImgWorking(Location + 1) = Word \ 256
    End Sub

    Private Function GetWord(ByVal Location As Integer) As Integer
        GetWord = DevMemImgWorking(Location + 1) * 256 + DevMemImgWorking(Location)
        If GetWord > 32767 Then GetWord = GetWord - 65536
    End Function

    ''' <summary>A 4-byte float as the form shows it (single precision, so 0.1 stays "0.1").</summary>
    Friend Function GetFloat(ByVal Location As Integer) As String
        GetFloat = CStr(CSng(Convert_Array_To_Double(DevMemImgWorking, Location)))
    End Function

End Module
