using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using Xunit;
using _022121_13_R01_04;
using static CsTests.Start;

namespace CsTests
{
    /// <summary>022121-13-R01-04 (004 with 010's graph), the multi-input meter, with the meter stand-in.</summary>
    public class MultiInputMeterTests
    {
        private const string Layout = "APM_METER_LAYOUT=R01-13";

        /// <summary>A run of the program as DeviceSelector starts it, with the meter's path.</summary>
        private static Form1 Run()
        {
            CommandLine(Meter);
            var f = _022121_13_R01_04.My.MyProject.Forms.Form1;
            Open(f);
            return f;
        }

        /// <summary>Lets the program's timers run until done() holds (3 seconds at most).</summary>
        private static void Wait(Func<bool> done)
        {
            for (int i = 0; i < 300 && !done(); i++)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(10);
            }
        }

        [Fact]
        public void StartShowsTheTabsAndIdentifiesTheMeter()
        {
            Attach(null, Layout, "APM_METER_FIRMWARE=022173-13-R04");
            var f = Run();
            Assert.Equal("Dorderia Multi-Input Meter APM Configurator", f.Text);
            Assert.Equal(new[] { "Display", "Input", "Scale", "Alarm 1", "Alarm 2", "Output", "Response", "Messages", "Modbus RTU", "Modbus TCP", "Calibration", "Firmware" },
                f.TabControl1.TabPages.Cast<TabPage>().Select(p => p.Text));
            Assert.Equal("Connected", f.ToolStripStatusLabel2.Text);
            Assert.Equal("022173-13-R04", Form1.ApmDeviceProductFirmware);
            f.Close();
        }

        [Fact]
        public void StartAndReadShowTheMeterConfiguration()
        {
            var config = new byte[1024];
            config[12] = 2; // blue
            Attach(config, Layout);
            var f = Run();
            Assert.True(f.RB_Disp_DC_LED_Blue.Checked);
            f.RB_Disp_DC_LED_Green.Checked = true;
            f.LoadToolStripMenuItem.PerformClick();
            Assert.True(f.RB_Disp_DC_LED_Blue.Checked);
            f.Close();
        }

        [Fact]
        public void WriteIsKeptByTheMeterAndReadBackByANewRun()
        {
            var state = Attach(null, Layout);
            var f = Run();
            f.LoadFactoryDefaultsToolStripMenuItem.PerformClick();
            f.TB_AI_IC_SVR.Text = "240";
            f.RB_Disp_DC_LED_Orange.Checked = true;
            using (var a = new Answers("OK"))
            {
                f.SaveToolStripMenuItem1.PerformClick();
                Assert.True(a.Done);
            }
            f.Close();
            Assert.Equal(4, System.IO.File.ReadAllBytes(state)[1 + 12]);

            var g = Run();
            Assert.Equal("240", g.TB_AI_IC_SVR.Text);
            Assert.True(g.RB_Disp_DC_LED_Orange.Checked);
            g.Close();
        }

        [Fact]
        public void FactoryDefaultsReplaceTheFormAndExitCloses()
        {
            Attach(null, Layout);
            var f = Run();
            f.TB_AI_IC_SVR.Text = "999";
            f.LoadFactoryDefaultsToolStripMenuItem.PerformClick();
            Assert.Equal("100", f.TB_AI_IC_SVR.Text);
            Assert.True(f.RB_Disp_DC_LED_Green.Checked);
            Assert.Equal("1%", f.Lab_Alm_1_T_V_H_Value.Text);
            Assert.Equal("023861-02", f.TB_Mod_Tcp_Static_Host.Text);
            f.ExitToolStripMenuItem.PerformClick();
            Assert.True(f.IsDisposed);
        }

        private static void Scroll(TrackBar bar, int value)
        {
            bar.Value = value;
            typeof(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(bar, new object[] { EventArgs.Empty });
        }

        [Fact]
        public void SliderLabelsFollowTheirSliders()
        {
            var config = new byte[1024];
            config[47] = 5; // peak
            Attach(config, Layout);
            var f = Run();
            Assert.Equal("5", f.Lab_Resp_Peak.Text);
            Scroll(f.Track_Resp_Peak, 3);
            Assert.Equal("3", f.Lab_Resp_Peak.Text);
            Scroll(f.Track_Disp_LED_Intensity, 40);
            Assert.Equal("40%", f.Lab_Disp_LED_Intensity.Text);
            Scroll(f.Track_Alm_2_T_V_H_Value, 25);
            Assert.Equal("2.5%", f.Lab_Alm_2_T_V_H_Value.Text);
            f.Close();
        }

        [Fact]
        public void CalibrationIsWrittenOnlyWithThePasswordAndReadBackByANewRun()
        {
            Attach(null, Layout);
            var f = Run();
            f.TabControl1.SelectedTab = f.TabPageCal;
            f.CtrlB_Cal_Rom2Ram.PerformClick();
            f.CtrlB_Cal_ReadCal.PerformClick();
            Assert.Equal("0", f.TB_Cal_AC_Ugain.Text);
            f.TB_Cal_AC_Ugain.Text = "512";
            f.TB_Cal_LC_VC0S.Text = "1.5";
            f.TB_Cal_M_SN.Text = "ABCD1234";
            using (var a = new Answers("OK|wrong"))
            {
                f.CtrlB_Cal_WriteCal.PerformClick();
                Assert.True(a.Done);
            }
            Assert.False(f.CtrlB_Cal_Ram2Rom.Enabled);
            f.CtrlB_Cal_ReadCal.PerformClick();
            Assert.Equal("0", f.TB_Cal_AC_Ugain.Text);

            f.TB_Cal_AC_Ugain.Text = "512";
            f.TB_Cal_LC_VC0S.Text = "1.5";
            f.TB_Cal_M_SN.Text = "ABCD1234";
            using (var a = new Answers("OK|<CAL_PASSWORD>"))
            {
                f.CtrlB_Cal_WriteCal.PerformClick();
                Assert.True(a.Done);
            }
            f.TB_Cal_AC_IgainL.Text = "70000";
            using (var a = new Answers("OK"))
            {
                f.CtrlB_Cal_WriteCal.PerformClick();
                Assert.Equal(new[] { "Error: Calibration gain out of range, Calibration data not written" }, a.Shown);
            }
            f.CtrlB_Cal_Ram2Rom.PerformClick();
            f.Close();

            var g = Run();
            g.TabControl1.SelectedTab = g.TabPageCal;
            g.CtrlB_Cal_Rom2Ram.PerformClick();
            g.CtrlB_Cal_ReadCal.PerformClick();
            Assert.Equal("512", g.TB_Cal_AC_Ugain.Text);
            Assert.Equal("1.5", g.TB_Cal_LC_VC0S.Text);
            Assert.Equal("ABCD1234", g.TB_Cal_M_SN.Text);
            g.Close();
        }

        [Fact]
        public void FirmwareTabShowsTheBootloaderInformationWhileShown()
        {
            Attach(null, Layout, "APM_METER_FIRMWARE=022173-13-R04");
            var f = Run();
            f.TabControl1.SelectedTab = f.TabPageFW;
            Wait(() => f.CB_Mod_FW_Bootloader.Checked);
            Assert.Equal("022173-01-R04", f.TB_Mod_FW_Bootloader_Status.Text);
            f.TabControl1.SelectedTab = f.TabPageCal;
            Assert.False(f.Timer2.Enabled);
            f.Close();
        }

        [Fact]
        public void ModbusTcpTabEnablesItsGroupsAndShowsTheNetworkStatus()
        {
            var config = new byte[1024];
            config[2] = 0x10; // Modbus TCP on
            new byte[] { 10, 1, 2, 3, 255, 255, 255, 0, 10, 1, 2, 254 }.CopyTo(config, 508);
            config[500] = 17;
            Encoding.ASCII.GetBytes("meter-7         eth0            ").CopyTo(config, 576);
            Attach(config, Layout, "APM_METER_MAC=0004A3123456", "APM_METER_FIRMWARE=022173-13-R04");
            var f = Run();
            f.RB_Mod_En_Disable.Checked = true;
            Assert.False(f.GroupBox17.Enabled || f.GroupBox26.Enabled);
            f.RB_Mod_En_Enable.Checked = true;
            Assert.True(f.GroupBox17.Enabled && f.GroupBox26.Enabled);

            f.TabControl1.SelectedTab = f.TabPageModbusTcp;
            Wait(() => f.TB_Mod_Tcp_Cur_FW.Text != "");
            Assert.Equal("10.1.2.3", string.Join(".", f.TB_Mod_Tcp_Cur_IP_1.Text, f.TB_Mod_Tcp_Cur_IP_2.Text, f.TB_Mod_Tcp_Cur_IP_3.Text, f.TB_Mod_Tcp_Cur_IP_4.Text));
            Assert.Equal("254", f.TB_Mod_Tcp_Cur_GW_4.Text);
            Assert.Equal("56", f.TB_Mod_Tcp_Cur_MAC_6.Text);
            Assert.Equal("Wait for Connection", f.TB_Mod_Tcp_Cur_MB_Status.Text);
            Assert.Equal("17", f.TB_Mod_Tcp_Cur_MB_Adr.Text);
            Assert.Equal("meter-7", f.TB_Mod_Tcp_Cur_Host.Text);
            Assert.Equal("eth0", f.TB_Mod_Tcp_Cur_IF.Text);
            Assert.Equal("022173-01-R04", f.TB_Mod_Tcp_Cur_FW.Text);
            f.Close();
        }

        [Fact]
        public void InputTabShowsSrAsSvrOverScr()
        {
            Attach(null, Layout);
            var f = Run();
            f.TB_AI_IC_SVR.Text = "240";
            f.TB_AI_IC_SCR.Text = "4";
            Assert.Equal("60", f.TB_AI_IC_SR.Text);
            f.TB_AI_IC_SCR.Text = "0";
            Assert.Equal("0", f.TB_AI_IC_SR.Text);
            f.Close();
        }

        /// <summary>How many dark pixels Panel5's Paint handler draws.</summary>
        private static int Drawn(Panel p)
        {
            using (var bmp = new Bitmap(p.Width, p.Height))
            using (var g = Graphics.FromImage(bmp))
            {
                g.Clear(Color.White);
                typeof(Control).GetMethod("OnPaint", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(p, new object[] { new PaintEventArgs(g, p.ClientRectangle) });
                return Enumerable.Range(0, bmp.Width * bmp.Height).Count(i => bmp.GetPixel(i % bmp.Width, i / bmp.Width).R < 128);
            }
        }

        [Fact]
        public void ScaleTableValidatesAndItsGraphDrawsForThePointsChosen()
        {
            Attach(null, Layout);
            var f = Run();
            f.TabControl1.SelectedTab = f.TabPageScale;
            Scroll(f.Track_Scale_NoDataPnts, 3);
            Assert.True(f.Lin_In_2.Visible);
            Assert.False(f.Lin_In_3.Visible);
            f.Lin_In_0.Text = "0";
            f.Lin_In_1.Text = "5";
            f.Lin_In_2.Text = "10";
            f.Lin_Out_0.Text = "0";
            f.Lin_Out_1.Text = "20";
            f.Lin_Out_2.Text = "100";
            Assert.False(f.Label74.Visible);
            Assert.True(Drawn(f.Panel5) > 0);

            f.Lin_In_2.Text = "5";
            Assert.True(f.Label74.Visible);
            Assert.Equal(Color.LightPink, f.Lin_In_2.BackColor);
            Assert.Equal(0, Drawn(f.Panel5));
            f.Close();
        }
    }
}
