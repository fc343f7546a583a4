using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace CsTests
{
    /// <summary>The C# screen without logic (013).</summary>
    public class ScreenTests
    {
        [Fact]
        public void VoltmeterOpensItsWindow()
        {
            var f = new _022121_01_R04_05.Form1();
            f.Show();
            Application.DoEvents();
            Assert.True(f.Visible);
            Assert.Equal("Voltmeter APM Configurator", f.Text);
            Assert.NotNull(f.Icon);
            Assert.Equal(new[] { "Alarm 1", "Alarm 2", "Backlight", "Response" }, f.TabControl1.TabPages.Cast<TabPage>().Select(p => p.Text));
            Assert.NotNull(f.MainMenuStrip);
            f.Close();
        }
    }
}
