using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace CsTests
{
    /// <summary>Sets the command line a program sees and shows its main window.</summary>
    public static class Start
    {
        [DllImport("__Internal")]
        private static extern int mono_runtime_set_main_args(int argc, string[] argv);

        private static readonly string Host = Environment.GetCommandLineArgs()[0];

        /// <summary>The command line the program under test sees through Interaction.Command().</summary>
        public static void CommandLine(params string[] args)
        {
            var argv = new[] { Host }.Concat(args).ToArray();
            mono_runtime_set_main_args(argv.Length, argv);
        }

        /// <summary>The path the meter stand-in's meter has by default (VID 04D8, PID 0E42).</summary>
        public const string Meter = @"\\?\hid#vid_04d8&pid_0e42#apm#{4d1e55b2-f16f-11cf-88cb-001111000030}";

        /// <summary>
        /// Attaches the stand-in's meter (stubs/meter) with a fresh state file whose memory starts
        /// as the given configuration image (zeros when none), and settings such as
        /// "APM_METER_LAYOUT=R01-13". Returns the state file.
        /// </summary>
        public static string Attach(byte[] config, params string[] settings)
        {
            foreach (var key in Environment.GetEnvironmentVariables().Keys.Cast<string>().Where(k => k.StartsWith("APM_METER_")).ToList())
                Environment.SetEnvironmentVariable(key, null);
            var state = Path.Combine(Path.GetTempPath(), "apm-" + Guid.NewGuid().ToString("N") + ".state");
            if (config != null)
                File.WriteAllBytes(state, new byte[] { 0 }.Concat(config).ToArray());
            Environment.SetEnvironmentVariable("APM_METER_STATE", state);
            foreach (var kv in settings.Select(s => s.Split(new[] { '=' }, 2)))
                Environment.SetEnvironmentVariable(kv[0], kv[1]);
            return state;
        }

        /// <summary>Shows the form and lets it handle its pending messages.</summary>
        public static void Open(Form f)
        {
            f.Show();
            Application.DoEvents();
        }
    }

    /// <summary>
    /// Answers the modal boxes a program shows (MsgBox, InputBox), in order. Each answer is the
    /// text of the button to press, or "button|text" to type text first. Shown keeps what each box
    /// said.
    /// </summary>
    public sealed class Answers : IDisposable
    {
        private readonly Queue<string> pending;
        public readonly List<string> Shown = new List<string>();
        private readonly Timer ticker = new Timer { Interval = 30 };

        public Answers(params string[] answers)
        {
            pending = new Queue<string>(answers);
            ticker.Tick += Ticker_Tick;
            ticker.Start();
        }

        private void Ticker_Tick(object sender, EventArgs e)
        {
            var box = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal);
            if (box == null || pending.Count == 0) return;
            var parts = pending.Dequeue().Split('|');
            var field = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
            Shown.Add(box.Text + ": " + (field == null ? string.Join(" ", Controls(box).OfType<Label>().Select(l => l.Text)) : (string)field.GetValue(box)));
            if (parts.Length > 1)
                Controls(box).OfType<TextBox>().First(c => c.Visible).Text = parts[1];
            Controls(box).OfType<Button>().First(b => b.Text.Replace("&", "") == parts[0]).PerformClick();
        }

        private static IEnumerable<Control> Controls(Control c)
        {
            return c.Controls.Cast<Control>().SelectMany(x => new[] { x }.Concat(Controls(x)));
        }

        /// <summary>True when every answer was used.</summary>
        public bool Done => pending.Count == 0;

        public void Dispose()
        {
            ticker.Dispose();
        }
    }
}
