Imports System.IO
Imports _028406_01_R04_02

''' <summary>028406-01-R04-02 (007 with 009), the power meter configurator, with the meter stand-in.</summary>
Public Class PowerMeterTests
    Implements IDisposable

    Private Const Exe As String = "028406-01-R04-02.exe"
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "apm-" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly WorkingFolder As String = Environment.CurrentDirectory
    Private Program As Form1

    ''' <summary>Ends the run: the next test on this thread gets a new Form1.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Program?.Dispose()
        Environment.CurrentDirectory = WorkingFolder
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Starts the program as DeviceSelector does, with the meter's path; files go to a temp folder.</summary>
    Private Function StartWithMeter(Optional code As String = "Disabled", Optional fullView As String = "True") As Form1
        ForgetHandles(GetType(Functions))
        SaveSetting("DeviceSelector", "Program", "Code", code)
        If fullView IsNot Nothing Then SaveSetting("D304", "Configurator", "Full", fullView)
        SaveSetting("DeviceSelector", "Brand", "WorkingPath", Folder)
        SaveSetting(Exe, "DataStorage", "Path", Folder)
        ' Closing starts DeviceSelector.exe when the working folder holds one.
        Environment.CurrentDirectory = Folder
        CommandLine(Meter.DefaultPath)
        Program = CType(MainForm(New _028406_01_R04_02.My.MyApplication()), Form1)
        Open(Program)
        Return Program
    End Function

    <Theory>
    <InlineData("027929-01-R05", "Dorderia APM Configurator", 90)>
    <InlineData("031113-01-R04", "Dorderia D304 H2Flow Configurator", 88)>
    <InlineData("026282-01-R05", "Lornetia D270-001 Configurator", 90)>
    Public Sub StartIdentifiesTheMeterAndReadsItsSettings(firmware As String, title As String, registers As Integer)
        Dim config(511) As Byte
        config(72) = 17
        Attach(config, "APM_METER_FIRMWARE=" & firmware)
        Dim f = StartWithMeter()
        Assert.Equal("Connected", f.ToolStripStatusLabel2.Text)
        Assert.Equal(title, f.Text)
        Assert.Equal("17", f.TB_Mod_Rtu_SlaveID.Text)
        Assert.Equal(registers, Form1.ModbusRegistersSupported)
    End Sub

    <Fact>
    Public Sub WrittenConfigurationIsReadBackByANewRun()
        Dim state = Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        f.TB_Mod_Rtu_SlaveID.Text = "42"
        Using a As New Answers("OK")
            f.Btn_WriteAPM.PerformClick()
            Assert.True(a.Done)
        End Using
        Assert.Equal(42, Meter.Config(state, 512)(72))
        f.TB_Mod_Rtu_SlaveID.Text = "5"
        f.Btn_ReadAPM.PerformClick()
        Assert.Equal("42", f.TB_Mod_Rtu_SlaveID.Text)
        f.Dispose()
        Assert.Equal("42", StartWithMeter().TB_Mod_Rtu_SlaveID.Text)
    End Sub

    <Fact>
    Public Sub SavedConfigurationFileOpensUnchanged()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        Dim cfg = Path.Combine(Folder, "meter.cfg")
        f.TB_Mod_Rtu_SlaveID.Text = "33"
        Using a As New Answers("Save|" & cfg)
            f.Btn_WriteFile.PerformClick()
            Assert.True(a.Done)
        End Using
        Dim lines = File.ReadAllLines(cfg)
        Assert.Equal({Exe, "33"}, {lines(0), lines(73)})
        Assert.Equal(513, lines.Length)
        f.TB_Mod_Rtu_SlaveID.Text = "5"
        Using a As New Answers("Open|" & cfg)
            f.Btn_ReadFile.PerformClick()
            Assert.True(a.Done)
        End Using
        Assert.Equal("33", f.TB_Mod_Rtu_SlaveID.Text)
    End Sub

    <Fact>
    Public Sub FactoryDefaultsAndExitAskBeforeDroppingChanges()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        f.TB_Mod_Rtu_SlaveID.Text = "78"
        Using a As New Answers("Cancel", "Cancel", "OK", "Cancel")
            f.ExitToolStripMenuItem.PerformClick()
            Assert.True(f.Visible)
            f.LoadFactoryDefaultsToolStripMenuItem.PerformClick()
            Assert.Equal("78", f.TB_Mod_Rtu_SlaveID.Text)
            f.LoadFactoryDefaultsToolStripMenuItem.PerformClick()
            Assert.Equal("10", f.TB_Mod_Rtu_SlaveID.Text)
            ' The defaults as the form shows them are the defaults: Exit has nothing to ask.
            f.ExitToolStripMenuItem.PerformClick()
            Assert.Equal({"Confirm: Changes have been made, Exit?", "Confirm: Changes have been made, Overwrite?", "Confirm: Changes have been made, Overwrite?"}, a.Shown)
        End Using
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Panel41CopiesBetweenFileAndMeterAndResetsTheMeter()
        Dim state = Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        Dim source = Path.Combine(Folder, "from.cfg"), target = Path.Combine(Folder, "to.cfg")
        File.WriteAllLines(source, {Exe}.Concat(Enumerable.Range(0, 512).Select(Function(i) If(i = 72, "21", "0"))))
        Using a As New Answers("Open|" & source, "OK", "OK", "Save|" & target, "OK", "OK", "OK", "OK")
            f.Btn_ReadFile_WriteAPM.PerformClick()
            Assert.Equal(21, Meter.Config(state, 512)(72))
            f.Btn_ReadAPM_WriteFile.PerformClick()
            Assert.Equal("21", File.ReadAllLines(target)(73))
            f.Btn_RestoreAPM.PerformClick()
            Assert.True(a.Done)
            Assert.Equal(3, a.Shown.Where(Function(m) m.EndsWith("Transfer Completed")).Count())
        End Using
        Assert.Equal(10, Meter.Config(state, 512)(72))
        f.TB_Mod_Rtu_SlaveID.Text = "55"
        Using a As New Answers("OK", "OK", "OK", "OK")
            f.Btn_WriteAPM.PerformClick()
            Assert.Equal(55, Meter.Config(state, 512)(72))
            f.Btn_RestoreAPM.PerformClick()
            Assert.True(a.Done)
        End Using
        Assert.Equal(10, Meter.Config(state, 512)(72))
    End Sub

    <Fact>
    Public Sub CalibrationFileFillsTheBoxes()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter("Enabled")
        Dim cal(511) As Byte
        cal(0) = &H34 : cal(1) = &H12
        cal(2) = &HFB : cal(3) = &HFF
        BitConverter.GetBytes(2.5F).CopyTo(cal, 500)
        cal(511) = &HAB : cal(508) = 1
        Dim calFile = Path.Combine(Folder, "meter.caldata")
        File.WriteAllLines(calFile, {"calibration"}.Concat(cal.Select(Function(b) b.ToString())))
        Using a As New Answers("Open|" & calFile)
            f.TabControl1.SelectedTab = f.TabPageCal
            f.CtrlB_Cal_LoadCal.PerformClick()
            Assert.True(a.Done)
        End Using
        Assert.Equal({"4660", "-5", "2.5", "AB", "01"}, {f.TB_Cal_AC_UgainA.Text, f.TB_Cal_AC_UoffsetA.Text, f.TB_Cal_M_DACS.Text, f.TB_Cal_M_SN1.Text, f.TB_Cal_M_SN4.Text})
    End Sub

    <Fact>
    Public Sub ModbusTabPollsTheSerialMeterAndLogsItsReadings()
        Dim config(511) As Byte
        config(72) = 7
        config(73) = 1
        Attach(config)
        Dim port = Path.Combine(Folder, "COM7")
        Dim slave As New ProcessStartInfo(Path.Combine(Path.GetDirectoryName(Environment.GetEnvironmentVariable("MONO_CONFIG")), "modbusslave"), port) With {.UseShellExecute = False}
        slave.EnvironmentVariables("APM_MODBUS_ID") = "7"
        slave.EnvironmentVariables("APM_MODBUS_READINGS") = String.Join(",", Enumerable.Range(0, 45).Select(Function(i) i & ".5"))
        slave.EnvironmentVariables("APM_MODBUS_COILS") = "0x205"
        Using meter = Process.Start(slave)
            Try
                While Not File.Exists(port) : Threading.Thread.Sleep(20) : End While
                Dim f = StartWithMeter()
                Assert.True(f.RB_ModbusReg_CommPort_7.Enabled)
                f.RB_ModbusReg_CommPort_7.Checked = True
                f.CB_ModbusReg_Log.Checked = True
                f.TabControl1.SelectedTab = f.TabPageModbusReg
                Dim until = Now.AddSeconds(10)
                While f.CB_ModbusReg_Log.Tag = " " AndAlso Now < until
                    Application.DoEvents()
                End While
                Assert.Equal("Data Transfer Successfull", f.TB_ModbusReg_Param_Status.Text)
                Assert.Equal({"0.5000", "44.50"}, {f.TB_ModbusReg_Param_0.Text, f.TB_ModbusReg_Param_44.Text})
                Assert.Equal({Drawing.Color.Red, Drawing.Color.Green, Drawing.Color.Red, Drawing.Color.Red}, {f.L_ModbusReg_Param_Alm_1.BackColor, f.L_ModbusReg_Param_Alm_2.BackColor, f.L_ModbusReg_Param_Alm_3.BackColor, f.L_ModbusReg_Param_Alm_10.BackColor})
                Dim log = File.ReadAllLines(f.CB_ModbusReg_Log.Tag)
                File.Delete(f.CB_ModbusReg_Log.Tag)
                Assert.Equal("0.5000", log(1).Split(","c)(1))
                f.TabControl1.SelectedTab = f.TabPageGeneral
                Assert.False(f.Timer1.Enabled)
            Finally
                meter.Kill()
                File.Delete(port)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AlarmTabsKeepEachAlarmAndTheControlsFollowTheirSettings()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        f.TabControl1.SelectedTab = f.TabPageAlm
        f.TB_Alm_1_D_Activate.Text = "300"
        Assert.Equal("255", f.TB_Alm_1_D_Activate.Text)
        f.TC_Alm.SelectedIndex = 3
        f.TB_Alm_1_D_Activate.Text = "12"
        f.TC_Alm.SelectedIndex = 0
        Assert.Equal("255", f.TB_Alm_1_D_Activate.Text)
        f.TC_Alm.SelectedIndex = 3
        Assert.Equal("12", f.TB_Alm_1_D_Activate.Text)

        f.CB_Alm_1_E_Enabled.Checked = True
        f.Lab_Alm_1_A_Mess_Text.Text = "TRIP"
        f.CB_Alm_1_A_Mess_Enab.Checked = True
        f.CtrlB_Alm_1_A_Mess_Edit.PerformClick()
        Dim edit = _028406_01_R04_02.My.MyProject.Forms.EditMess
        Assert.Equal("T", edit.Mess1.Text)
        edit.Mess1.Text = "S"
        edit.ButOk.PerformClick()
        Assert.Equal("SRIP   ", f.Lab_Alm_1_A_Mess_Text.Text)

        Scroll(f.Track_Alm_1_T_V_H_Value, 55)
        Assert.Equal("5.5%", f.Lab_Alm_1_T_V_H_Value.Text)

        f.RB_Param_PDC_Units_KW.Checked = True
        f.RB_AI_PS_W.Checked = True
        Assert.Equal({"kW", "kW"}, {f.LB_Param_PDC_Scale_W.Text, f.TB_Param_ML_Units.Text})
        f.RB_AO_OS_VLL.Checked = True
        f.RB_Gen_Net_1_Phase.Checked = True
        Assert.Equal({"L1-N", "False"}, {f.RB_AO_PS_L1.Text, f.RB_AO_PS_L2.Enabled.ToString()})
    End Sub

    <Fact>
    Public Sub EnableFullConfiguratorSwitchesTheViewForTheNextRunToo()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter("Enabled")
        Assert.True(f.EnableFullConfiguratorToolStripMenuItem.Available)
        f.EnableFullConfiguratorToolStripMenuItem.PerformClick()
        Assert.False(f.TabControl1.Visible)
        f.Dispose()
        f = StartWithMeter("Enabled", fullView:=Nothing)
        Assert.False(f.TabControl1.Visible Or f.Btn_ReadFile.Available)
        f.EnableFullConfiguratorToolStripMenuItem.PerformClick()
        Assert.True(f.TabControl1.Visible And f.Btn_ReadFile.Available)
    End Sub

    <Fact>
    Public Sub AboutShowsInfoAndClosingItEnablesTheForm()
        Attach(New Byte(511) {})
        Dim f = StartWithMeter()
        f.AboutDorderiaConfiguratorToolStripMenuItem1.PerformClick()
        Dim info = _028406_01_R04_02.My.MyProject.Forms.Info
        Assert.True(info.Visible)
        Assert.False(f.Enabled)
        info.ButOk.PerformClick()
        Assert.True(f.Enabled)
    End Sub

End Class
