Imports System.IO
Imports DeviceSelector

''' <summary>
''' DeviceSelector (008) from its start, with the meter and the update web site stand-ins. Each test
''' gets its own working folder (Brand/WorkingPath) and meter.
''' </summary>
<Collection("Update site")>
Public Class DeviceSelectorTests
    Implements IDisposable

    Private ReadOnly Site As UpdateSite
    Private ReadOnly Apm As String = Path.Combine(UpdateSite.NewFolder(), "APM")
    Private ReadOnly Updates As String = Path.Combine(Apm, "Updates")
    Private ReadOnly Programs As String = Path.Combine(UpdateSite.Out, "Programs")
    Private ReadOnly State As String = Attach(Nothing)

    Public Sub New(site As UpdateSite)
        Me.Site = site
        Directory.CreateDirectory(Updates)
        SaveSetting("DeviceSelector", "Brand", "WorkingPath", Path.GetDirectoryName(Apm))
        SaveSetting("DeviceSelector", "Brand", "UpdateWebSite", site.Address)
        SaveSetting("DeviceSelector", "WebSite", "Test", "Disabled")
        SaveSetting("DeviceSelector", "Updates", "Auto", "Disabled")
    End Sub

    Private Function Start(Optional code As String = "Disabled") As Form1
        SaveSetting("DeviceSelector", "Program", "Code", code)
        Dim f = CType(MainForm(New DeviceSelector.My.MyApplication()), Form1)
        Open(f)
        Return f
    End Function

    ''' <summary>Lets the program run (its timers tick every second) until done, for some seconds at most.</summary>
    Private Shared Function Until(done As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Private Function Listed(f As Form1, name As String, Optional firmware As String = "022173-09-R10") As Boolean
        Return Until(Function() f.APM_Function.Items.Count = 1 AndAlso f.APM_Function.Items(0) = name AndAlso
                         f.APM_Firmware.Items(0) = firmware AndAlso f.APM_Function.SelectedIndex = 0)
    End Function

    ''' <summary>The site's test firmware, as a download has stored it.</summary>
    Private Sub DownloadedFirmware()
        For Each name In {"022173-09-R11.enc", "022173-09-R11.txt"}
            File.Copy(Path.Combine(Site.Folder, name), Path.Combine(Updates, name))
        Next
    End Sub

    ''' <summary>The one program started from the working folder, ended once its command line is read.</summary>
    Private Function StartedProgram() As String
        Dim found As List(Of Process) = Nothing
        Assert.True(Until(Function()
                              found = Running(Path.GetDirectoryName(Apm))
                              Return found.Count > 0
                          End Function))
        Dim line = File.ReadAllText("/proc/" & found(0).Id & "/cmdline").Replace(ChrW(0), " ")
        found.ForEach(Sub(p) p.Kill())
        Return line
    End Function

    ' Mono closes no disabled window, so each is enabled first: the next test on this thread gets new ones.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.GetType().Assembly Is GetType(Form1).Assembly).ToList()
            window.Enabled = True
            window.Close()
        Next
    End Sub

    <Fact>
    Public Sub TheConnectedMeterIsListed()
        Dim f = Start()
        Assert.True(Listed(f, "APM"))
        Assert.Equal(Meter.DefaultPath, f.APM_Devices.Items(0))
        Assert.Equal("022121-00-R10", f.APM_Config_Name.Items(0))
        Assert.Equal("Gen IV uP App", f.APM_Gen.Items(0))
        Assert.Equal("19.1", f.APM_BL.Items(0))
    End Sub

    <Fact>
    Public Sub ConfigureStartsTheMetersConfiguratorWithItsPath()
        ' Of two versions, the newer is started.
        File.Copy(Path.Combine(Programs, "022121-00-R10-02.exe"), Path.Combine(Apm, "022121-00-R10-01.exe"))
        File.Copy(Path.Combine(Programs, "022121-00-R10-02.exe"), Path.Combine(Apm, "022121-00-R10-02.exe"))
        Dim f = Start()
        Assert.True(Listed(f, "APM"))
        Assert.Equal("Configure APM", f.APM_Configure.Text)
        f.APM_Configure.PerformClick()
        Assert.True(f.IsDisposed)
        Dim line = StartedProgram()
        Assert.Contains("022121-00-R10-02.exe " & Meter.DefaultPath, line)
        Assert.True(File.Exists(Path.Combine(Apm, "022121-00-R10-02.Dem")))
    End Sub

    <Fact>
    Public Sub AMissingConfiguratorIsDownloadedAndStarted()
        Dim f = Start()
        Assert.True(Listed(f, "APM"))
        Assert.Equal("Download APM Configurator software", f.APM_Configure.Text)
        f.APM_Configure.PerformClick()
        Assert.Equal(File.ReadAllBytes(Path.Combine(Programs, "022121-00-R10-02.exe")), File.ReadAllBytes(Path.Combine(Apm, "022121-00-R10-02.exe")))
        Assert.Contains("022121-00-R10-02.exe " & Meter.DefaultPath, StartedProgram())
    End Sub

    <Fact>
    Public Sub WithNoMeterConfigStartsTheChosenConfiguratorOffline()
        Attach(Nothing, "APM_METER_COUNT=0")
        For Each name In {"022121-09-R01-05", "022121-21-R01-00", "022121-00-R10-02", "022121-14-R01-04", "028406-01-R04-02"}
            File.Copy(Path.Combine(Programs, name & ".exe"), Path.Combine(Apm, name & ".exe"))
            File.Copy(Path.Combine(Programs, name & ".txt"), Path.Combine(Apm, name & ".txt"))
        Next
        Dim f = Start()
        f.APM_Configure.PerformClick()
        Dim models = DeviceSelector.My.MyProject.Forms.Config
        Assert.Equal({"Dorderia D900-001 Configurator", "Dorderia Micro Meter (Custom with Outputs) APM Configurator", "Dorderia Micro Meter (with Outputs) APM Configurator",
                      "Dorderia Rate APM Configurator", "Dorderia Temperature Meter APM Configurator"}, models.ListBox1.Items.Cast(Of String)())
        models.ListBox1.SelectedIndex = 4
        models.Button2.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains("022121-21-R01-00.exe .", StartedProgram())
    End Sub

    <Fact>
    Public Sub DownloadAllModelsFillsConfigFromTheSite()
        Attach(Nothing, "APM_METER_COUNT=0")
        File.Copy(Path.Combine(Programs, "022121-09-R01-05.exe"), Path.Combine(Apm, "022121-09-R01-05.exe"))
        File.WriteAllText(Path.Combine(Apm, "022121-09-R01-05.txt"), "APM Rate")
        Dim f = Start()
        f.APM_Configure.PerformClick()
        Dim models = DeviceSelector.My.MyProject.Forms.Config
        Using a As New Answers("OK")
            models.Button3.PerformClick()
            Assert.Equal({"Download Updates: New updates have been downloaded"}, a.Shown)
        End Using
        Dim onTheSite = File.ReadAllLines(Path.Combine(Site.Folder, "APM.dat")).Skip(1).Select(Function(l) RTrim(Mid(l, 32, 20)))
        Assert.Equal(onTheSite.Distinct().OrderBy(Function(d) d, StringComparer.Ordinal), models.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub DownloadUpdatesNowFetchesNewerRevisionsAndTidiesAwayTheOlder()
        Attach(Nothing, "APM_METER_COUNT=0")
        File.Copy(Path.Combine(Programs, "022121-00-R10-02.exe"), Path.Combine(Apm, "022121-00-R10-01.exe"))
        File.WriteAllText(Path.Combine(Apm, "022121-00-R10-01.txt"), "APM Micro Meter (Cus")
        File.Copy(Path.Combine(Site.Folder, "022173-09-R11.enc"), Path.Combine(Updates, "022173-09-R10.enc"))
        File.WriteAllText(Path.Combine(Updates, "022173-09-R10.txt"), "APM Micro Meter (Cus")
        Dim f = Start()
        Using a As New Answers("OK")
            f.DownloadUpdatesNowToolStripMenuItem.PerformClick()
            Assert.Equal({"Download Updates: New updates have been downloaded"}, a.Shown)
        End Using
        Assert.Equal(File.ReadAllBytes(Path.Combine(Site.Folder, "022173-09-R11.enc")), File.ReadAllBytes(Path.Combine(Updates, "022173-09-R11.enc")))
        Assert.Equal(File.ReadAllBytes(Path.Combine(Programs, "022121-00-R10-02.exe")), File.ReadAllBytes(Path.Combine(Apm, "022121-00-R10-02.exe")))
        Assert.Equal({"022121-00-R10-02.exe", "022121-00-R10-02.txt"}, Directory.GetFiles(Apm).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.Equal({"022173-09-R11.enc", "022173-09-R11.txt", "APM.dat", "DevSel.dat"}, Directory.GetFiles(Updates).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub InstallUpdatesProgramsTheNewerFirmwareIntoTheMeter()
        DownloadedFirmware()
        Dim f = Start()
        Assert.True(Listed(f, "APM"))
        Assert.Equal(" Update Available", f.ToolStripStatusLabel5.Text)
        Using a As New Answers("OK", "OK")
            f.ApmInformationToolStripMenuItem.PerformClick()
            Assert.True(Until(Function() a.Done, 60))
            Assert.Equal({"Update APM: Update APM firmware", "DeviceSelector: APM reprogrammed sucessfully"}, a.Shown)
        End Using
        Assert.True(Listed(f, "APM", "022173-09-R11"))
    End Sub

    <Fact>
    Public Sub CodeModeEntersAndLeavesBootMode()
        Dim f = Start("Enabled")
        Assert.True(Listed(f, "APM"))
        Assert.Equal("Enter Boot Mode", f.ReprogramAPMButton.Text)
        f.ReprogramAPMButton.PerformClick()
        Assert.True(Listed(f, "Boot Mode APM", "XXXXXX.XX"))
        Assert.Equal("Gen IV uP Boot", f.APM_Gen.Items(0))
        Assert.Equal("Configure Model Type", f.APM_Configure.Text)
        Assert.Equal("Leave Boot Mode", f.ReprogramAPMButton.Text)
        f.ReprogramAPMButton.PerformClick()
        Assert.True(Listed(f, "APM"))
    End Sub

    <Fact>
    Public Sub ConfigureModelTypeProgramsAMeterInBootMode()
        DownloadedFirmware()
        File.WriteAllBytes(State, {CByte(1)})
        Dim f = Start("Enabled")
        Assert.True(Listed(f, "Boot Mode APM", "XXXXXX.XX"))
        f.APM_Configure.PerformClick()
        Dim models = DeviceSelector.My.MyProject.Forms.BlankApm
        Assert.Equal({"022173-09-R11    APM Micro Meter (Cus"}, models.ListBox1.Items.Cast(Of String)())
        models.ListBox1.SelectedIndex = 0
        Using a As New Answers("OK")
            models.Button1.PerformClick()
            Assert.Equal({"DeviceSelector: APM reprogrammed sucessfully"}, a.Shown)
        End Using
        Assert.True(Listed(f, "APM", "022173-09-R11"))
    End Sub

    <Fact>
    Public Sub DownloadFirmwareAndSoftwareFetchesThePickedEntries()
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = Start("Enabled")
        f.DownloadFirmwareAndSoftwareToolStripMenuItem.PerformClick()
        Dim entries = DeviceSelector.My.MyProject.Forms.Offline.ListBox1
        entries.SetSelected(entries.Items.IndexOf("022173-09-R11    APM Micro Meter (Cus"), True)
        entries.SetSelected(entries.Items.IndexOf("022121-09-R01-05 APM Rate            "), True)
        DeviceSelector.My.MyProject.Forms.Offline.Button1.PerformClick()
        Assert.Equal(File.ReadAllBytes(Path.Combine(Site.Folder, "022173-09-R11.enc")), File.ReadAllBytes(Path.Combine(Updates, "022173-09-R11.enc")))
        Assert.Equal(File.ReadAllBytes(Path.Combine(Programs, "022121-09-R01-05.exe")), File.ReadAllBytes(Path.Combine(Apm, "022121-09-R01-05.exe")))
        Assert.Equal("APM Rate", File.ReadAllText(Path.Combine(Apm, "022121-09-R01-05.txt")))
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub UseTestWebsiteSwitchesTheDownloadAddress()
        Dim f = Start("Enabled")
        f.UseTestWebsiteToolStripMenuItem.PerformClick()
        Assert.Equal(Site.Address & "Test/", Form1.ApmUpdateLocation)
        Assert.Equal("Test Website", f.Label8.Text)
        Assert.Equal("Enabled", GetSetting("DeviceSelector", "WebSite", "Test"))
    End Sub

    <Fact>
    Public Sub DisableAdvancedFunctionsLeavesCodeMode()
        SaveSetting("DeviceSelector", "WebSite", "Test", "Enabled")
        Dim f = Start("Enabled")
        Assert.True(f.ReprogramAPMButton.Visible)
        f.DisableAdvancedFunctionsToolStripMenuItem.PerformClick()
        Assert.Equal("Disabled", GetSetting("DeviceSelector", "Program", "Code"))
        Assert.False(f.ReprogramAPMButton.Visible)
        Assert.False(f.WebSiteToolStripMenuItem1.Available)
        Assert.Equal(Site.Address, Form1.ApmUpdateLocation)
    End Sub

    <Fact>
    Public Sub AutomaticallyDownloadUpdatesTogglesTheSetting()
        Dim f = Start()
        Using a As New Answers("OK")
            f.AutomaticToolStripMenuItem.PerformClick()
            Assert.Equal({"Automatic Updates: Automatic Updates Enabled"}, a.Shown)
        End Using
        Assert.True(f.AutomaticToolStripMenuItem.Checked)
        Assert.Equal("Enabled", GetSetting("DeviceSelector", "Updates", "Auto"))
    End Sub

    ' DeviceSelector ends with End on its way, so it runs as a process of its own (in the working
    ' folder its defaults give, under /usr/share), with automatic updates on as an empty registry has them.
    <Fact>
    Public Sub TheDailyUpdateBringsANewerDeviceSelectorAndStartsIt()
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim version = Path.Combine(Site.Folder, "DevSel.dat")
        File.Move(version, version & ".kept")
        Try
            File.WriteAllText(version, "9.9.9")
            Using run As New Child
                Directory.CreateDirectory(Path.Combine(run.Apm, "Updates"))
                File.Copy(Path.Combine(Programs, "DeviceSelector.exe"), Path.Combine(run.Apm, "DeviceSelector.exe"))
                run.Start("/usr/share/Dorderia/APM/DeviceSelector.exe", Site.Address)
                Assert.True(run.Process.WaitForExit(120000))
                Assert.Equal(Now.ToShortDateString, run.Setting("Updates", "LastUpdate"))
                Assert.True(Until(Function() Not File.Exists(Path.Combine(run.Apm, "DeviceSelectorNew.exe")) AndAlso run.Started("DeviceSelector.exe").Count = 1, 30))
            End Using
        Finally
            File.Delete(version)
            File.Move(version & ".kept", version)
        End Try
    End Sub

    <Fact>
    Public Sub AboutOpensInfoAndExitCloses()
        Dim f = Start()
        f.AboutDorderiaConfiguratorToolStripMenuItem.PerformClick()
        Dim about = DeviceSelector.My.MyProject.Forms.Info
        Assert.True(about.Visible)
        Assert.False(f.Enabled)
        about.ButOk.PerformClick()
        Assert.True(f.Enabled)
        f.ExitToolStripMenuItem1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
