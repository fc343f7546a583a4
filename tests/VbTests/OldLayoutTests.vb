Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The old-layout configurators, which share one form design and one 512-byte memory: 022121-14
''' (014, micro-amp), 022121-20 (002, flow) and 022121-08 (011, shunt), each named by its model
''' number, with the meter stand-in in its R01 reply layout.
''' </summary>
Public Class OldLayoutTests
    Implements IDisposable

    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "apm-" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly WorkingFolder As String = Environment.CurrentDirectory
    Private Program As Form

    ''' <summary>Ends the run: the next test on this thread gets a new Form1.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Program?.Dispose()
        Environment.CurrentDirectory = WorkingFolder
        Directory.Delete(Folder, True)
    End Sub

    Private Shared Function App(model As String) As WindowsFormsApplicationBase
        Select Case model
            Case "14"
                Return New _022121_14_R01_04.My.MyApplication()
            Case "20"
                Return New _022121_20_R01_04.My.MyApplication()
            Case Else
                Return New _022121_08_R01_06.My.MyApplication()
        End Select
    End Function

    ''' <summary>A run of the program, with the meter's path unless told otherwise; files go to a temp folder.</summary>
    Private Function Start(model As String, Optional meterPath As String = Meter.DefaultPath) As Form
        Program?.Dispose()
        ' Closing starts DeviceSelector.exe when the working folder holds one.
        Environment.CurrentDirectory = Folder
        SaveSetting(Path.GetFileName(App(model).GetType().Assembly.Location), "DataStorage", "Path", Folder)
        If meterPath = "" Then CommandLine() Else CommandLine(meterPath)
        Program = MainForm(App(model))
        Open(Program)
        Return Program
    End Function

    ''' <summary>A control or menu item of the program's Form1 (Friend, so not late bound).</summary>
    Private Shared Function C(f As Form, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    Private Shared Function Image(message As String) As Byte()
        Dim config(511) As Byte
        Text.Encoding.ASCII.GetBytes(message).CopyTo(config, 16)
        Return config
    End Function

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub StartWithoutPathAsksThenReadsTheLastMeter(model As String)
        Attach(Image("ABCD"), "APM_METER_LAYOUT=R01")
        SaveSetting("DeviceSelector", "Program", "Hid", Meter.DefaultPath)
        Dim f As Form
        Using a As New Answers("OK")
            f = Start(model, "")
            Assert.Equal({"Warning: Program started manually, APM functions disabled"}, a.Shown)
        End Using
        Assert.Equal("Connected", C(f, "ToolStripStatusLabel2").Text)
        Assert.Equal("Dorderia", f.GetType().GetField("ApmDeviceManufacturer").GetValue(Nothing))
        Assert.Equal("ABCD", C(f, "TextDef").Text)
    End Sub

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub WrittenSettingsAreReadBackByANewRun(model As String)
        Dim state = Attach(Image("ABCD"), "APM_METER_LAYOUT=R01")
        Dim f = Start(model)
        C(f, "TextBox2").Text = "250"
        C(f, "CheckBox9").Checked = True
        C(f, "RadioButton32").Checked = True
        Scroll(C(f, "TrackBar5"), 40)
        Using a As New Answers("OK")
            C(f, "SaveToolStripMenuItem1").PerformClick()
            Assert.Equal({"Confirm: Confirm Overwrite configuration data in the APM"}, a.Shown)
        End Using
        Assert.Equal(250, Meter.Config(state, 512)(26))

        f = Start(model)
        Assert.Equal("250", C(f, "TextBox2").Text)
        Assert.True(C(f, "CheckBox9").Checked)
        Assert.True(C(f, "RadioButton32").Checked)
        Assert.Equal(40, C(f, "TrackBar5").Value)
        Assert.Equal("ABCD", C(f, "TextDef").Text)
    End Sub

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub SavedFileOpensUnchangedHereAndIn015(model As String)
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim saved = Path.Combine(Folder, "a.cfg"), again = Path.Combine(Folder, "b.cfg")
        Dim f = Start(model)
        C(f, "TextDef").Text = "ABCD"
        C(f, "TextBox2").Text = "1200"
        C(f, "TextBox6").Text = "12.5"
        C(f, "RadioButton7").Checked = True
        Using New Answers("Save|" & saved)
            C(f, "SaveToolStripMenuItem").PerformClick()
        End Using
        Dim lines = File.ReadAllLines(saved)
        Assert.Equal(513, lines.Length)
        Assert.Equal(Path.GetFileName(f.GetType().Assembly.Location), lines(0))

        C(f, "TextBox2").Text = "5"
        Using a As New Answers("OK", "Open|" & saved, "Save|" & again)
            C(f, "OpenToolStripMenuItem").PerformClick()
            Assert.Equal("1200", C(f, "TextBox2").Text)
            C(f, "SaveToolStripMenuItem").PerformClick()
            Assert.Equal({"Confirm: Changes have been made, Overwrite?"}, a.Shown.Take(1))
            Assert.True(a.Done)
        End Using
        Assert.Equal(lines, File.ReadAllLines(again))

        ' 015 converts the old layout when it loads the file.
        _022121_00_R10_02.Functions.GoLoadConfigurationData(Folder, "a.cfg")
        Dim converted = _022121_00_R10_02.Form1.DevMemImgWorking
        Assert.Equal("ABCD", Text.Encoding.ASCII.GetString(converted, 580, 4))
        Assert.Equal(1200, converted(561) * 256 + converted(560))
        Assert.Equal(2, converted(587) And 3)
        Assert.Equal(12.5F, _022121_00_R10_02.Functions.Convert_Array_To_Single(converted, 1))
    End Sub

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub FactoryDefaultsAndExitAskBeforeLosingChanges(model As String)
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = Start(model)
        C(f, "TextBox2").Text = "77"
        Using a As New Answers("Cancel", "Cancel", "OK")
            C(f, "ExitToolStripMenuItem").PerformClick()
            Assert.True(f.Visible)
            C(f, "LoadFactoryDefaultsToolStripMenuItem").PerformClick()
            Assert.Equal("77", C(f, "TextBox2").Text)
            C(f, "LoadFactoryDefaultsToolStripMenuItem").PerformClick()
            Assert.Equal({"Confirm: Changes have been made, Exit?", "Confirm: Changes have been made, Overwrite?", "Confirm: Changes have been made, Overwrite?"}, a.Shown)
        End Using
        Assert.Equal("600", C(f, "TextBox2").Text)
        ' The defaults as the form shows them are the defaults: Exit has nothing to ask.
        C(f, "ExitToolStripMenuItem").PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>002 hides its display text box, and shows the alarms' texts in its System Config view only.</summary>
    <Theory, InlineData("14", "TextDef=V  %", "TextOp1=AL 1", "TextOp2=AL 2"), InlineData("08", "TextDef=mV", "TextOp1=AL 1", "TextOp2=AL 2")>
    <InlineData("20", "TextOp1=AL 1", "TextOp2=AL 2")>
    Public Sub MessageButtonsEditTheTexts(model As String, ParamArray defaults As String())
        Attach(Nothing, "APM_METER_COUNT=0")
        SaveSetting("DeviceSelector", "Brand", "Admin", "True")
        Dim f = Start(model)
        For Each pair In defaults.Select(Function(d) d.Split("="c))
            Dim button As Button = C(f, pair(0) & "But")
            C(f, "TabControl1").SelectedTab = If(TypeOf button.Parent.Parent Is TabPage, button.Parent.Parent, C(f, "TabControl1").SelectedTab)
            C(f, pair(0)).Text = "XYZ"
            button.PerformClick()
            Application.DoEvents()
            Dim editor = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Name = "EditMess")
            C(editor, "ButDefault").PerformClick()
            C(editor, "ButOk").PerformClick()
            Assert.Equal(pair(1), RTrim(C(f, pair(0)).Text))
        Next
        SaveSetting("DeviceSelector", "Brand", "Admin", "False")
    End Sub

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub BarScaleAlarmAndBacklightControlsReact(model As String)
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = Start(model)
        C(f, "TextBox1").Text = "0"
        C(f, "TextBox2").Text = "2000"
        Assert.Equal({" 200", "150", "100", " 50", "0  "}, {C(f, "MinMax1").Text, C(f, "MinMax2").Text, C(f, "MinMax3").Text, C(f, "MinMax4").Text, C(f, "MinMax5").Text})
        ' A lone sign, as typing a negative minimum begins, reads as 0.
        C(f, "TextBox1").Text = "-"
        Assert.Equal(" 200", C(f, "MinMax1").Text)
        C(f, "CheckBox10").Checked = True
        Assert.False(C(f, "TextBox1").Enabled)

        C(f, "CheckBox1").Checked = True
        Assert.True(C(f, "Panel6").Enabled)
        C(f, "CheckBox5").Checked = False
        Assert.False(C(f, "Panel12").Enabled)
        C(f, "RadioButton50").Checked = True
        Assert.False(C(f, "GroupBox10").Enabled)

        Scroll(C(f, "TrackBar1"), 255)
        Scroll(C(f, "TrackBar5"), 19)
        Scroll(C(f, "TrackBar2"), 7)
        Assert.Equal("100%", C(f, "TrackBar1Label").Text)
        Assert.Equal("1.7 Sec", C(f, "TrackBar5Label").Text)
        Assert.Equal("7%", C(f, "TrackBar2Label").Text)
    End Sub

    <Theory, InlineData("14"), InlineData("20"), InlineData("08")>
    Public Sub AboutShowsInfoAndClosingItEnablesTheForm(model As String)
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = Start(model)
        C(f, "AboutDorderiaConfiguratorToolStripMenuItem1").PerformClick()
        Application.DoEvents()
        Dim info = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Name = "Info")
        Assert.False(f.Enabled)
        info.Close()
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub MicroAmpScaleTableAndQuickSetup()
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = CType(Start("14"), _022121_14_R01_04.Form1)
        f.TabControl1.SelectedTab = f.TabPage5
        Scroll(f.TrackBar10, 3)
        Assert.True(f.Lin_In_2.Visible)
        f.Lin_In_2.Text = "5"
        Assert.Equal(Drawing.Color.LightPink, f.Lin_In_2.BackColor)
        Assert.True(f.Label74.Visible)
        f.Lin_In_2.Text = "20"
        Assert.False(f.Label75.Visible)

        f.TextBox2.Text = "200"
        f.Preset1.PerformClick()
        f.Preset4.PerformClick()
        Assert.True(f.RadioButton13.Checked)
        Assert.Equal("I  %", f.TextDef.Text)
        Assert.Equal(2, f.TrackBar10.Value)
        Assert.False(f.Lin_In_2.Visible)
        Assert.Equal({"-200", "200", "0", "200"}, {f.Lin_In_0.Text, f.Lin_In_1.Text, f.Lin_Out_0.Text, f.Lin_Out_1.Text})
        f.RadioButton14.Checked = True
        Assert.Equal("V  %", f.TextDef.Text)
    End Sub

    <Fact>
    Public Sub FlowUnitsAndSystemConfigPassword()
        Attach(Nothing, "APM_METER_COUNT=0")
        SaveSetting("DeviceSelector", "Brand", "Admin", "False")
        Dim f = CType(Start("20"), _022121_20_R01_04.Form1)
        f.RB_LPM.Checked = True
        Assert.Equal("Litres", f.Label59.Text)
        Assert.Equal({"Alarm 2"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))

        Using New Answers("OK|guess")
            f.AdministratorToolStripMenuItem.PerformClick()
        End Using
        Assert.False(f.AdministratorToolStripMenuItem.Checked)
        Using New Answers("OK|ADMIN-PASSWORD-PLACEHOLDER")
            f.AdministratorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal({"Alarm 1", "Alarm 2", "Response", "Backlight"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        Assert.Equal("True", GetSetting("DeviceSelector", "Brand", "Admin"))
        f.AdministratorToolStripMenuItem.PerformClick()
        Assert.Equal("False", GetSetting("DeviceSelector", "Brand", "Admin"))
    End Sub

    <Fact>
    Public Sub ShuntScalarAndResistance()
        Attach(Nothing, "APM_METER_COUNT=0")
        Dim f = CType(Start("08"), _022121_08_R01_06.Form1)
        f.RadioButton3.Checked = True
        Assert.True(f.TextBox4.Enabled)
        f.RadioButton15.Checked = True
        Assert.True(f.Panel5.Enabled)
        Assert.Equal("AMPS", f.TextDef.Text)
        Assert.Equal("AMPS", f.Label37.Text)
        f.TextBox15.Text = "200"
        Assert.Equal("0.03", f.TextBox13.Text)
        f.RadioButton16.Checked = True
        f.TextBox13.Text = "0.05"
        Assert.Equal("10", f.TextBox16.Text)
        f.TextBox15.Text = ""
        f.TextBox13.Text = "0.06"
        Assert.Equal("0.06", f.TextBox16.Text)
    End Sub

End Class
