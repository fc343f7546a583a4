Imports System.IO
Imports System.Reflection
Imports _022121_00_R10_02
Imports _022121_00_R10_02.Functions

''' <summary>022121-00-R10-02 (015), the general configurator, with the meter stand-in.</summary>
Public Class GeneralConfiguratorTests
    Implements IDisposable

    Private Program As Form1

    ''' <summary>Ends the run: the next test gets a new Form1.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Program IsNot Nothing AndAlso Not Program.IsDisposed Then Program.Close()
    End Sub

    Private Shared Function Image(message As String) As Byte()
        Dim config(1023) As Byte
        Text.Encoding.ASCII.GetBytes(message).CopyTo(config, 580)
        config(561) = 2 ' bar graph maximum 512, minimum 0
        Return config
    End Function

    Private Shared Function Folder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "apm-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Starts the program as DeviceSelector does, with the meter's path (none when empty) and the
    ''' calibration tab's code.
    ''' </summary>
    Private Function StartWithMeter(Optional code As String = "Disabled", Optional meterPath As String = Meter.DefaultPath) As Form1
        ForgetHandles(GetType(Functions))
        SaveSetting("DeviceSelector", "Program", "Code", code)
        ' Closing starts DeviceSelector.exe when the working folder holds one.
        Environment.CurrentDirectory = Folder()
        If meterPath = "" Then CommandLine() Else CommandLine(meterPath)
        Program = CType(MainForm(New _022121_00_R10_02.My.MyApplication()), Form1)
        Open(Program)
        Return Program
    End Function

    <Fact>
    Public Sub StartIdentifiesTheMeterAndReadsItsConfiguration()
        Attach(Image("AMPS"), "APM_METER_PRODUCT=APM300 Meter", "APM_METER_MANUFACTURER=Dorderia")
        Dim f = StartWithMeter()
        Assert.Equal("Connected", f.ToolStripStatusLabel2.Text)
        Assert.Equal("Dorderia", Form1.ApmDeviceManufacturer)
        Assert.Equal("APM300 Meter", Form1.ApmDeviceProductName)
        Assert.Equal("Dorderia APM300 Configurator", f.Text)
        Assert.Equal("AMPS", f.TB_Disp_Message.Text)
    End Sub

    <Fact>
    Public Sub StartWithoutPathAsksThenUsesTheStoredPath()
        Attach(Image("AMPS"))
        SaveSetting("DeviceSelector", "Program", "Hid", Meter.DefaultPath)
        Dim f As Form1
        Using a As New Answers("OK")
            f = StartWithMeter(, "")
            Assert.Equal({"Warning: Program started manually, APM functions disabled"}, a.Shown)
        End Using
        Assert.Equal("Connected", f.ToolStripStatusLabel2.Text)
        Assert.Equal("AMPS", f.TB_Disp_Message.Text)
    End Sub

    <Fact>
    Public Sub ReadConfigurationTakesTheMetersSettings()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TB_Disp_Message.Text = "VOLT"
        f.TB_BarGraph_BGS_Disp_Max.Text = "900"
        f.LoadToolStripMenuItem.PerformClick()
        Assert.Equal("AMPS", f.TB_Disp_Message.Text)
        Assert.Equal("512", f.TB_BarGraph_BGS_Disp_Max.Text)
        Assert.Equal("Data from APM", f.ToolStripStatusLabel3.Text)
    End Sub

    <Fact>
    Public Sub WrittenConfigurationIsReadBackByANewRun()
        Dim state = Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TB_Disp_Message.Text = "RPM "
        f.TB_BarGraph_BGS_Disp_Max.Text = "1200"
        Using a As New Answers("OK")
            f.SaveToolStripMenuItem1.PerformClick()
            Assert.Equal({"Confirm: Confirm Overwrite configuration data in the APM"}, a.Shown)
        End Using
        Assert.Equal("RPM ", Text.Encoding.ASCII.GetString(Meter.Config(state, 1024), 580, 4))
        f.Close()

        f = StartWithMeter()
        Assert.Equal("RPM ", f.TB_Disp_Message.Text)
        Assert.Equal("1200", f.TB_BarGraph_BGS_Disp_Max.Text)
    End Sub

    <Fact>
    Public Sub SavedFileOpensUnchangedAndAnOlderProgramsFileIsConverted()
        Attach(Image("AMPS"))
        Dim dir = Folder(), saved = Path.Combine(dir, "a.cfg"), again = Path.Combine(dir, "b.cfg"), old = Path.Combine(dir, "old.cfg")
        Dim f = StartWithMeter()
        f.TB_BarGraph_BGS_Disp_Max.Text = "1500"
        Using New Answers("Save|" & saved, "No")
            f.SaveToolStripMenuItem.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(saved)
        Assert.Equal({"022121-00-R10-02.exe", "1025"}, {lines(0), lines.Length.ToString()})
        f.TB_BarGraph_BGS_Disp_Max.Text = "100"
        Using New Answers("Open|" & saved, "No", "Save|" & again, "No")
            f.OpenToolStripMenuItem.PerformClick()
            Assert.Equal("1500", f.TB_BarGraph_BGS_Disp_Max.Text)
            f.SaveToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(lines, File.ReadAllLines(again))

        ' An older volt meter program kept the unit text at 16 and the bar maximum at 26.
        Dim older(1023) As Byte
        Text.Encoding.ASCII.GetBytes("DCV ").CopyTo(older, 16)
        older(26) = 176 : older(27) = 4
        File.WriteAllLines(old, {"022121-01-R05-03.exe"}.Concat(older.Select(Function(b) b.ToString())))
        Using New Answers("Open|" & old, "No")
            f.OpenToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("DCV ", f.TB_Disp_Message.Text)
        Assert.Equal("1200", f.TB_BarGraph_BGS_Disp_Max.Text)
        Assert.Equal("old.cfg", f.ToolStripStatusLabel3.Text)
    End Sub

    <Fact>
    Public Sub FactoryDefaultsReplaceTheSettings()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.LoadFactoryDefaultsToolStripMenuItem.PerformClick()
        Assert.Equal("VOLT", f.TB_Disp_Message.Text)
        Assert.Equal("600", f.TB_BarGraph_BGS_Disp_Max.Text)
    End Sub

    <Fact>
    Public Sub TheExeNameChoosesTheRateMeterTab()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        Assert.Contains(f.TabPage_APM_M2, f.TabControl1.TabPages.Cast(Of TabPage))
        Assert.DoesNotContain(f.TabPageCal, f.TabControl1.TabPages.Cast(Of TabPage))
        f.TabControl1.SelectedTab = f.TabPage_APM_M2
        Assert.True(f.APM_M2_RB_Mode_RF.Checked)
        Assert.True(f.APM_M2_GB_TB_F.Visible)
        Assert.False(f.APM_M2_RB_Mode_VM.Visible)
    End Sub

    <Fact>
    Public Sub AMeterInCycleTimeModeStartsInCycleTime()
        Dim config = Image("AMPS")
        config(591) = &H2
        Attach(config)
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPage_APM_M2
        Assert.True(f.APM_M2_RB_Mode_RT.Checked)
        Assert.True(f.APM_M2_GB_TB_T.Visible)
        Assert.False(f.APM_M2_GB_TB_F.Visible)
    End Sub

    <Fact>
    Public Sub RisingEdgeIsWrittenAndReadBackByANewRun()
        Dim state = Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.RB_ED_R.Checked = True
        Using New Answers("OK")
            f.SaveToolStripMenuItem1.PerformClick()
        End Using
        Assert.Equal(1, Meter.Config(state, 1024)(591) And 1)
        f.Close()
        Assert.True(StartWithMeter().RB_ED_R.Checked)
    End Sub

    ''' <summary>The micro-amp model, which a copy named 022121-14-... picks from its exe name.</summary>
    <Fact>
    Public Sub TheMicroAmpModelsDefaultsSetItsBarGraphMaximum()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        Form1.ApmDeviceProductFirmware = "022173-14"
        f.LoadFactoryDefaultsToolStripMenuItem.PerformClick()
        Assert.Equal("200", f.TB_BarGraph_BGS_Disp_Max.Text)
    End Sub

    <Fact>
    Public Sub ExitShutsDownAndStartsTheDeviceSelector()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        ' A small built program stands in for DeviceSelector.exe, not marked executable as built.
        Dim dir = Environment.CurrentDirectory
        File.Copy(Path.Combine(UpdateSite.Out, "Programs", "022121-09-R01-05.exe"), Path.Combine(dir, "DeviceSelector.exe"))
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(CType(GetType(Functions).GetField("readHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Microsoft.Win32.SafeHandles.SafeFileHandle).IsClosed)
        Dim started = Running(dir)
        For i = 1 To 100
            If started.Count > 0 Then Exit For
            Threading.Thread.Sleep(50)
            started = Running(dir)
        Next
        Assert.Single(started).Kill()
    End Sub

    <Fact>
    Public Sub CalibrationIsWrittenOnlyWithThePasswordAndReadBackByANewRun()
        Dim state = Attach(Image("AMPS"))
        Dim cal(255) As Byte
        cal(128) = &H10 : cal(129) = &H27 : cal(255) = 42
        File.WriteAllBytes(state, {CByte(0)}.Concat(Image("AMPS")).Concat(cal).ToArray())
        Dim f = StartWithMeter("Enabled")
        f.TabControl1.SelectedTab = f.TabPageCal
        f.CtrlB_Cal_Rom2Ram.PerformClick()
        f.CtrlB_Cal_ReadCal.PerformClick()
        Assert.Equal({"10000", "42"}, {f.TB_Cal_32.Text, f.TB_Cal_M_SN4.Text})
        f.TB_Cal_0.Text = "1.5"
        f.TB_Cal_33.Text = "300"
        f.TB_Cal_M_SN1.Text = "7"
        Using New Answers("OK|guess")
            f.CtrlB_Cal_WriteCal.PerformClick()
        End Using
        Assert.Equal(cal, Meter.Config(state, 1024 + 256).Skip(1024))
        Using New Answers("OK|CAL_PASSWORD_PLACEHOLDER")
            f.CtrlB_Cal_WriteCal.PerformClick()
        End Using
        Assert.True(f.CtrlB_Cal_Ram2Rom.Enabled)
        f.Close()

        f = StartWithMeter("Enabled")
        f.TabControl1.SelectedTab = f.TabPageCal
        f.CtrlB_Cal_Rom2Ram.PerformClick()
        f.CtrlB_Cal_ReadCal.PerformClick()
        Assert.Equal({"1.5", "10000", "300", "7", "42"}, {f.TB_Cal_0.Text, f.TB_Cal_32.Text, f.TB_Cal_33.Text, f.TB_Cal_M_SN1.Text, f.TB_Cal_M_SN4.Text})
    End Sub

    <Fact>
    Public Sub CalibrationFileLoadsWithOrWithoutTheSerialNumber()
        Attach(Image("AMPS"))
        Dim dir = Folder(), saved = Path.Combine(dir, "m.caldata")
        Dim f = StartWithMeter("Enabled")
        f.TabControl1.SelectedTab = f.TabPageCal
        f.TB_Cal_5.Text = "2.25"
        f.TB_Cal_M_SN2.Text = "9"
        Using New Answers("Save|" & saved, "No")
            f.CtrlB_Cal_StoreCal.PerformClick()
        End Using
        Assert.Equal(72, File.ReadAllLines(saved).Length)
        f.TB_Cal_5.Text = "0"
        f.TB_Cal_M_SN2.Text = "1"
        Using a As New Answers("Open|" & saved, "No", "No")
            f.CtrlB_Cal_LoadCal.PerformClick()
            Assert.Equal("022121-00-R10-02: Overwrite Serial Number", a.Shown.Last())
        End Using
        Assert.Equal({"2.25", "1"}, {f.TB_Cal_5.Text, f.TB_Cal_M_SN2.Text})
        Using New Answers("Open|" & saved, "No", "Yes")
            f.CtrlB_Cal_LoadCal.PerformClick()
        End Using
        Assert.Equal("9", f.TB_Cal_M_SN2.Text)
    End Sub

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MessageEditorWritesTheLabelOnOkOnly()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TextDefBut.PerformClick()
        Dim editor = _022121_00_R10_02.My.MyProject.Forms.EditMess
        Click(editor.LR) : Click(editor.LP) : Click(editor.LM)
        editor.ButOk.PerformClick()
        Assert.Equal("RPMS", RTrim(f.TB_Disp_Message.Text))
        TransferFormToDevMemImgWorking()
        Assert.Equal("RPMS", Text.Encoding.ASCII.GetString(Form1.DevMemImgWorking, 580, 4))

        f.TabControl1.SelectedTab = f.TabPageAlm
        f.RB_Alm_S_Enable.Checked = True
        f.CB_Alm_A_Mess_Enab.Checked = True
        Dim before = f.Lab_Alm_A_Mess_Text.Text
        Click(f.Lab_Alm_A_Mess_Text)
        editor = _022121_00_R10_02.My.MyProject.Forms.EditMess
        Click(editor.LX)
        editor.ButCancel.PerformClick()
        Assert.Equal(before, f.Lab_Alm_A_Mess_Text.Text)
        f.CtrlB_Alm_A_Mess_Edit.PerformClick()
        editor = _022121_00_R10_02.My.MyProject.Forms.EditMess
        Click(editor.LH) : Click(editor.LI)
        editor.ButOk.PerformClick()
        Assert.StartsWith("HI", f.Lab_Alm_A_Mess_Text.Text)
    End Sub

    <Fact>
    Public Sub AlarmTabsKeepEachAlarmAndTheConditionSetsTheFields()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPageAlm
        f.RB_Alm_S_Enable.Checked = True
        f.RB_Alm_T_C_Above.Checked = True
        f.TB_Alm_T_V_H_Above.Text = "100"
        Scroll(f.Track_Alm_T_V_H_Value, 50)
        Assert.Equal("95", f.TB_Alm_T_V_D_TopLower.Text)
        Assert.False(f.TB_Alm_T_V_H_Below.Visible)
        f.RB_Alm_T_C_Outside.Checked = True
        Assert.True(f.TB_Alm_T_V_H_Below.Visible)
        Assert.Equal("Active Outside", f.Lab_Alm_T_V_H_Upper.Text)
        f.CB_Alm_T_Advanced.Checked = True
        Assert.False(f.Panel_Alm_T_V_H_Val.Enabled)
        Assert.True(f.Panel_Alm_T_V_D_Val.Enabled)

        f.TC_Alm.SelectedIndex = 3
        Assert.Equal(3, Form1.AlarmNumber)
        Assert.False(f.CB_Alm_T_Advanced.Checked)
        f.TC_Alm.SelectedIndex = 0
        Assert.True(f.CB_Alm_T_Advanced.Checked)
        Assert.Equal("100", f.TB_Alm_T_V_H_Above.Text)
    End Sub

    <Fact>
    Public Sub ScalingTableChecksItsRowsDrawsItsGraphAndResets()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPage_Scaling
        f.RB_Scale_SO.Checked = True
        Assert.True(f.Panel_Scale_SO.Enabled)
        Assert.False(f.Panel_Scale_Lin_Graph.Visible)
        f.RB_Scale_Lin.Checked = True
        Assert.False(f.Panel_Scale_SO.Enabled)
        Scroll(f.Track_Scale_NoDataPnts, 3)
        Assert.True(f.Lin_In_2.Visible)
        Assert.False(f.Lin_In_3.Visible)
        f.Lin_In_1.Text = "10" : f.Lin_Out_1.Text = "100"
        f.Lin_In_2.Text = "5"
        Assert.Equal(Drawing.Color.LightPink, f.Lin_In_2.BackColor)
        Assert.True(f.Lab_Scale_Lin_Warning.Visible)
        Assert.Equal(0, Drawn(f.Panel_Scale_Lin_Graph))
        f.Lin_In_2.Text = "20" : f.Lin_Out_2.Text = "50"
        Assert.False(f.Lab_Scale_Lin_Warning.Visible)
        Assert.NotEqual(0, Drawn(f.Panel_Scale_Lin_Graph))
        f.CtrlB_Scale_Lin_Reset.PerformClick()
        Assert.Equal(2, f.Track_Scale_NoDataPnts.Value)
        Assert.False(f.Lin_In_2.Visible)
        Assert.Equal({"0", "10", "0", "100"}, {f.Lin_In_0.Text, f.Lin_In_1.Text, f.Lin_Out_0.Text, f.Lin_Out_1.Text})
    End Sub

    ''' <summary>The black pixels the panel paints.</summary>
    Private Shared Function Drawn(panel As Panel) As Integer
        Using bmp As New Drawing.Bitmap(panel.Width, panel.Height)
            panel.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, panel.Width, panel.Height))
            Return Enumerable.Range(0, panel.Width * panel.Height).Count(Function(i) bmp.GetPixel(i Mod panel.Width, i \ panel.Width).ToArgb() = Drawing.Color.Black.ToArgb())
        End Using
    End Function

    <Fact>
    Public Sub BarGraphBoxesPreviewTheBarText()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPage_BarGraph
        f.CB_BarGraph_BGS_Centre.Checked = False
        f.CB_BarGraph_BGS_Percent.Checked = True
        Assert.Equal({"100 ", " 75", " 50", " 25", "0  "}, Bar(f))
        f.CB_BarGraph_BGS_Centre.Checked = True
        Assert.Equal({"100 ", " 50", "  0", "-50", "   "}, Bar(f))
        f.CB_BarGraph_BGS_Percent.Checked = False
        f.CB_BarGraph_BGS_Centre.Checked = False
        f.TB_BarGraph_BGS_Disp_Min.Text = "0"
        f.TB_BarGraph_BGS_Disp_Max.Text = "2000"
        Assert.Equal({" 200", "150", "100", " 50", "0  "}, Bar(f))
        Assert.True(f.LB_BarGraph_BGS_X10.Visible)
        f.CB_BarGraph_BGS_Peak_Bar.Checked = True
        Assert.True(f.CB_BarGraph_BGS_Peak_Hold.Enabled)
        f.CB_BarGraph_BGS_Peak_Hold.Checked = True
        f.CB_BarGraph_BGS_Peak_Bar.Checked = False
        f.CB_BarGraph_BGS_Peak_Digit.Checked = False
        Assert.False(f.CB_BarGraph_BGS_Peak_Hold.Checked)
    End Sub

    Private Shared Function Bar(f As Form1) As String()
        Return {f.LB_BarGraph_BGS_Bar_Top.Text, f.LB_BarGraph_BGS_Bar_3_4.Text, f.LB_BarGraph_BGS_Bar_1_2.Text, f.LB_BarGraph_BGS_Bar_1_4.Text, f.LB_BarGraph_BGS_Bar_Bottom.Text}
    End Function

    <Fact>
    Public Sub ModelTabModesQuickSetupAndRateControls()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPage_APM_M2
        ' The rate meter's RF/RT share the mode group, so loading a mode's defaults checks RF again.
        Using a As New Answers("No", "Yes")
            f.APM_M2_RB_Mode_AM.Checked = True
            Assert.Equal({1, "AMPS"}, {CInt(Form1.DevMemImgWorking(592)), f.TB_Disp_Message.Text})
            f.APM_M2_RB_ExtCT_CT.Checked = True
            Assert.True(f.APM_M2_Panel_ExtCT.Enabled)
            f.APM_M2_RB_Mode_FM.Checked = True
            Assert.Equal(2, Form1.DevMemImgWorking(592))
            Assert.Equal(Enumerable.Repeat("Restore Mode Defaults: Mode has changed" & vbLf & "Restore Defaults for this mode", 2), a.Shown)
        End Using
        Assert.NotEqual("AMPS", f.TB_Disp_Message.Text)
        Assert.False(f.APM_M2_GB_ExtCT.Enabled)
        f.APM_M2_RB_Threshold_Offset.Checked = True
        Assert.True(f.APM_M2_Panel_Threshold.Enabled)

        Click(f.APM_Proc_CtrlB_QS_Bi_uA)
        Assert.Equal({1, "I  %", "-200", "200", "100"}, {CInt(Form1.DevMemImgWorking(592)), f.TB_Disp_Message.Text, f.Lin_In_0.Text, f.Lin_In_1.Text, f.Lin_Out_1.Text})
        Click(f.APM_Proc_CtrlB_QS_Uni_V)
        Assert.Equal({0, "V  %", "0", "10"}, {CInt(Form1.DevMemImgWorking(592)), f.TB_Disp_Message.Text, f.Lin_In_0.Text, f.Lin_In_1.Text})
        ' A Yes to current mode's defaults holds for that change only.
        Using a As New Answers("Yes", "No", "No", "No")
            f.APM_M2_RB_Mode_AM.Checked = True
            f.APM_M2_RB_Mode_VM.Checked = True
            f.APM_M2_RB_Mode_AM.Checked = True
            f.APM_M2_RB_Mode_VM.Checked = True
            Assert.Equal(4, a.Shown.Count)
        End Using

        f.TB_Disp_Message.Text = "HZ  "
        f.APM_M2_RB_Mode_RT.Checked = True
        Assert.True(f.APM_M2_GB_TB_T.Visible)
        Assert.False(f.APM_M2_GB_TB_F.Visible)
        Assert.Equal("uS  ", f.TB_Disp_Message.Text)
        f.APM_MS_RB_TB_Sec.Checked = True
        Assert.Equal("SEC ", f.TB_Disp_Message.Text)
    End Sub

    <Fact>
    Public Sub OutputAndResponseControlsSetTheirLabelsAndTheConfiguration()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPageOutputs
        f.RB_Outputs_Type_1_Ana.Checked = True
        Assert.True(f.GB_Outputs_Range_1.Enabled)
        Assert.Equal("OP1 unavailable, set as analogue", f.CB_Alm_A_OP_1_Enab.Text)
        f.RB_Outputs_Type_1_Dig.Checked = True
        Assert.Equal("Switch output OP1", f.CB_Alm_A_OP_1_Enab.Text)

        f.TabControl1.SelectedTab = f.TabPageResponse
        f.TB_M_UT.Text = "0.1"
        f.TB_M_ET.Text = "0.05"
        Scroll(f.Track_Resp_Digit, 4)
        Scroll(f.Track_Resp_Peak, 3)
        Scroll(f.Track_Gen_Intensity, 40)
        Assert.Equal({"0.50 Sec to 0.75 Sec", "14 Sec", "40%"}, {f.LB_Resp_Digit_Value.Text, f.LB_Resp_Peak_Value.Text, f.LB_Gen_Intensity.Text})
        TransferFormToDevMemImgWorking()
        Assert.Equal({4, 3, 102, &H10}, {CInt(Form1.DevMemImgWorking(556)), Form1.DevMemImgWorking(586), Form1.DevMemImgWorking(584), Form1.DevMemImgWorking(587) And &H10})
    End Sub

    <Fact>
    Public Sub AboutDisablesTheFormUntilItCloses()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.AboutDorderiaConfiguratorToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Dim info = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Name = "Info")
        Assert.False(f.Enabled)
        info.Close()
        Assert.True(f.Enabled)
    End Sub

End Class
