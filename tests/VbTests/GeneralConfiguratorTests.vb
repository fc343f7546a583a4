Imports System.IO
Imports System.Reflection
Imports _022121_00_R10_02

''' <summary>022121-00-R10-02 (015), the general configurator, with the meter stand-in.</summary>
Public Class GeneralConfiguratorTests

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
    ''' Starts the program as DeviceSelector does, with the meter's path (none when empty). The
    ''' module keeps the handles an earlier run in this process closed; a new process has none.
    ''' </summary>
    Private Shared Function StartWithMeter(Optional meterPath As String = Meter.DefaultPath) As Form1
        For Each name In {"hidHandle", "readHandle", "writeHandle"}
            GetType(Functions).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
        ' Closing starts DeviceSelector.exe when the working folder holds one.
        Environment.CurrentDirectory = Folder()
        If meterPath = "" Then CommandLine() Else CommandLine(meterPath)
        Dim f = CType(MainForm(New _022121_00_R10_02.My.MyApplication()), Form1)
        Open(f)
        Return f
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
        f.Close()
    End Sub

    <Fact>
    Public Sub StartWithoutPathAsksThenUsesTheStoredPath()
        Attach(Image("AMPS"))
        SaveSetting("DeviceSelector", "Program", "Hid", Meter.DefaultPath)
        Dim f As Form1
        Using a As New Answers("OK")
            f = StartWithMeter("")
            Assert.Equal({"Warning: Program started manually, APM functions disabled"}, a.Shown)
        End Using
        Assert.Equal("Connected", f.ToolStripStatusLabel2.Text)
        Assert.Equal("AMPS", f.TB_Disp_Message.Text)
        f.Close()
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
        f.Close()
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
        f.Close()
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
        f.Close()
    End Sub

    <Fact>
    Public Sub FactoryDefaultsReplaceTheSettings()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        f.LoadFactoryDefaultsToolStripMenuItem.PerformClick()
        Assert.Equal("VOLT", f.TB_Disp_Message.Text)
        Assert.Equal("600", f.TB_BarGraph_BGS_Disp_Max.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheExeNameChoosesTheRateMeterTab()
        Attach(Image("AMPS"))
        Dim f = StartWithMeter()
        Assert.Contains(f.TabPage_APM_M2, f.TabControl1.TabPages.Cast(Of TabPage))
        f.TabControl1.SelectedTab = f.TabPage_APM_M2
        Assert.True(f.APM_M2_RB_Mode_RF.Checked)
        Assert.True(f.APM_M2_GB_TB_F.Visible)
        Assert.False(f.APM_M2_RB_Mode_VM.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitShutsDownAndStartsTheDeviceSelector()
        Attach(Image("AMPS"))
        Dim dir = Folder(), marker = Path.Combine(dir, "started")
        File.WriteAllText(Path.Combine(dir, "DeviceSelector.exe"), "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(dir, "DeviceSelector.exe")).WaitForExit()
        Dim f = StartWithMeter()
        Environment.CurrentDirectory = dir
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(CType(GetType(Functions).GetField("readHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Microsoft.Win32.SafeHandles.SafeFileHandle).IsClosed)
        For i = 1 To 100
            If File.Exists(marker) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.True(File.Exists(marker))
    End Sub

End Class
