''' <summary>The screens without logic (001, 003, 012) and ApmConfigurator's start.</summary>
Public Class ScreenTests

    Private Shared Sub AssertOpens(f As Form, tabs As TabControl, title As String, ParamArray pages As String())
        Open(f)
        Assert.True(f.Visible)
        Assert.Equal(title, f.Text)
        Assert.NotNull(f.Icon)
        Assert.Equal(pages, tabs.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
        Assert.NotNull(f.MainMenuStrip)
        f.Close()
    End Sub

    <Fact>
    Public Sub RateMeterOpensItsWindow()
        Dim f = MainForm(New _022121_09_R01_05.My.MyApplication())
        Assert.Same(_022121_09_R01_05.My.MyProject.Forms.Form1, f)
        AssertOpens(f, _022121_09_R01_05.My.MyProject.Forms.Form1.TabControl1, "Dorderia Rate APM Configurator", "Alarm 1", "Alarm 2", "Backlight", "Response")
    End Sub

    <Fact>
    Public Sub TemperatureMeterOpensItsWindow()
        Dim f = MainForm(New _022121_21_R01_00.My.MyApplication())
        Assert.Same(_022121_21_R01_00.My.MyProject.Forms.Form1, f)
        AssertOpens(f, _022121_21_R01_00.My.MyProject.Forms.Form1.TabControl1, "Dorderia Temperature Meter APM Configurator", "Alarm 1", "Alarm 2", "Backlight", "Response", "Scale")
    End Sub

    <Fact>
    Public Sub TemperatureMeterTableMarksInputsOutOfOrder()
        Dim f = CType(MainForm(New _022121_21_R01_00.My.MyApplication()), _022121_21_R01_00.Form1)
        Open(f)
        f.TabControl1.SelectedTab = f.TabPage5
        Scroll(f.TrackBar10, 5)
        Assert.True(f.Lin_In_4.Visible)
        Assert.False(f.Lin_In_5.Visible)
        For i = 0 To 4
            _022121_21_R01_00.FormActions.Get_Lin_In_Ref(i).Text = CStr(10 * i)
            _022121_21_R01_00.FormActions.Get_Lin_Out_Ref(i).Text = CStr(100 * i)
        Next
        Assert.True(f.Panel5.Visible)
        Assert.False(f.Label74.Visible)
        Assert.False(f.Label75.Visible)
        f.Lin_In_2.Text = "5"
        Assert.Equal(Drawing.Color.LightPink, f.Lin_In_2.BackColor)
        Assert.True(f.Label75.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub M1M2MeterOpensItsWindow()
        Dim f = MainForm(New _022121_15_R01_03.My.MyApplication())
        Assert.Same(_022121_15_R01_03.My.MyProject.Forms.Form1, f)
        AssertOpens(f, _022121_15_R01_03.My.MyProject.Forms.Form1.TabControl1, "Dorderia M1 / M2 APM Configurator", "Alarm 1", "Alarm 2", "Backlight", "Response")
    End Sub

    <Fact>
    Public Sub ApmConfiguratorStartsWithItsForm()
        Dim f = MainForm(New ApmConfigurator.My.MyApplication())
        Assert.Same(ApmConfigurator.My.MyProject.Forms.Form1, f)
    End Sub

End Class
