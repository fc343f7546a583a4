/*
 * Runs the main configuration window for a CT meter with outputs. On load it reads branding and
 * path values from per-user registry settings and builds the window title and menu text from them.
 * It then takes the device path from the command line or a stored setting, fills the form through
 * the shared Functions class, and reads the device configuration when a device was detected. Each
 * control sits behind a property whose setter swaps the backing field and moves event
 * subscriptions from the old control to the new one, so handlers follow whichever instance is
 * assigned. Check-box handlers enable or disable dependent panels. Hovering over two check boxes
 * resizes GroupBox1, closing the window launches a separate selector program, and the closed event
 * shuts down through Functions.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace _022121_10_R01_04
{
    public partial class Form1 : System.Windows.Forms.Form
    {

#region form stuff

        /// <summary>
        /// Plain accessor pair over a backing field, with no event wiring. The same shape repeats
        /// below for the labels, group boxes, RB_DP radio buttons and the separator, none of which
        /// get a handler attached in their setters.
        /// </summary>
        internal virtual Label Label26
        {
            get
            {
                return _Label26;
            }

            // Synchronized on an instance member makes the setter lock on this form, so concurrent
            // assignments run one at a time. Only the setter is locked; reads through the getter
            // take no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label26 = value;
            }
        }

        internal virtual Label Label24
        {
            get
            {
                return _Label24;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label24 = value;
            }
        }

        internal virtual Label MinMax5
        {
            get
            {
                return _MinMax5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MinMax5 = value;
            }
        }

        internal virtual Label MinMax4
        {
            get
            {
                return _MinMax4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MinMax4 = value;
            }
        }

        internal virtual Label MinMax3
        {
            get
            {
                return _MinMax3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MinMax3 = value;
            }
        }

        internal virtual Label MinMax2
        {
            get
            {
                return _MinMax2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MinMax2 = value;
            }
        }

        internal virtual Label MinMax1
        {
            get
            {
                return _MinMax1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MinMax1 = value;
            }
        }

        internal virtual Label Label72
        {
            get
            {
                return _Label72;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label72 = value;
            }
        }

        internal virtual CheckBox CheckBox8
        {
            get
            {
                return _CheckBox8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Builds the handler delegate once so the same method can be both removed and
                // added. Removal works because a fresh delegate for the same method and target
                // compares equal to the one added earlier.
                EventHandler obs = CheckBox8_CheckedChanged;
                var withBlock = _CheckBox8;
                // Detaching from the outgoing check box stops it from calling
                // CheckBox8_CheckedChanged after it has been replaced. The null check covers the
                // first assignment, when the field is still null and would otherwise throw a
                // NullReferenceException on removal.
                if (withBlock != null)
                {
                    withBlock.CheckedChanged -= obs;
                }

                _CheckBox8 = value;
                withBlock = _CheckBox8;
                // Assigning null is allowed: the field becomes null and nothing is attached, so
                // the handler stays unhooked until a real control is set.
                if (withBlock != null)
                {
                    withBlock.CheckedChanged += obs;
                }
            }
        }

        internal virtual GroupBox GroupBox20
        {
            get
            {
                return _GroupBox20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox20 = value;
            }
        }

        internal virtual RadioButton RB_DP0
        {
            get
            {
                return _RB_DP0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RB_DP0 = value;
            }
        }

        internal virtual RadioButton RB_DP1
        {
            get
            {
                return _RB_DP1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RB_DP1 = value;
            }
        }

        internal virtual RadioButton RB_DP2
        {
            get
            {
                return _RB_DP2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RB_DP2 = value;
            }
        }

        internal virtual RadioButton RB_DP3
        {
            get
            {
                return _RB_DP3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RB_DP3 = value;
            }
        }

        internal virtual Label Label73
        {
            get
            {
                return _Label73;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label73 = value;
            }
        }

        internal virtual ToolStripSeparator ToolStripSeparator2
        {
            get
            {
                return _ToolStripSeparator2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ToolStripSeparator2 = value;
            }
        }

        internal virtual ToolStripMenuItem LoadFactoryDefaultsToolStripMenuItem
        {
            get
            {
                return _LoadFactoryDefaultsToolStripMenuItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same swap-and-rewire pattern as the check box above, but on the menu item's
                // Click event, so choosing the item runs
                // LoadFactoryDefaultsToolStripMenuItem_Click.
                EventHandler obs = LoadFactoryDefaultsToolStripMenuItem_Click;
                var withBlock = _LoadFactoryDefaultsToolStripMenuItem;
                if (withBlock != null)
                {
                    withBlock.Click -= obs;
                }

                _LoadFactoryDefaultsToolStripMenuItem = value;
                withBlock = _LoadFactoryDefaultsToolStripMenuItem;
                if (withBlock != null)
                {
                    withBlock.Click += obs;
                }
            }
        }

        internal virtual Label Label76
        {
            get
            {
                return _Label76;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label76 = value;
            }
        }

        internal virtual Button TextOp2But
        {
            get
            {
                return _TextOp2But;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each text button is wired to its own Click handler, TextOp2_Click here, through
                // the same detach-then-attach sequence.
                EventHandler obs = TextOp2_Click;
                var withBlock = _TextOp2But;
                if (withBlock != null)
                {
                    withBlock.Click -= obs;
                }

                _TextOp2But = value;
                withBlock = _TextOp2But;
                if (withBlock != null)
                {
                    withBlock.Click += obs;
                }
            }
        }

        internal virtual Button TextOp1But
        {
            get
            {
                return _TextOp1But;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = TextOp1_Click;
                var withBlock = _TextOp1But;
                if (withBlock != null)
                {
                    withBlock.Click -= obs;
                }

                _TextOp1But = value;
                withBlock = _TextOp1But;
                if (withBlock != null)
                {
                    withBlock.Click += obs;
                }
            }
        }

        internal virtual Button TextDefBut
        {
            get
            {
                return _TextDefBut;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = TextDef_Click;
                var withBlock = _TextDefBut;
                if (withBlock != null)
                {
                    withBlock.Click -= obs;
                }

                _TextDefBut = value;
                withBlock = _TextDefBut;
                if (withBlock != null)
                {
                    withBlock.Click += obs;
                }
            }
        }

        internal virtual Label Label57
        {
            get
            {
                return _Label57;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label57 = value;
            }
        }

        internal virtual GroupBox GroupBox21
        {
            get
            {
                return _GroupBox21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox21 = value;
            }
        }

        internal virtual RadioButton RB_M_PwrFact
        {
            get
            {
                return _RB_M_PwrFact;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each RB_M radio button gets its own MouseEnter handler but shares
                // RB_M_MouseLeave and RB_M_CheckedChanged with the other seven. When the selection
                // moves between radio buttons in one container, both the newly checked and the
                // newly cleared button raise CheckedChanged. The shared handler therefore runs
                // twice per switch and can tell the two calls apart by the sender's Checked value.
                EventHandler obs = RB_M_PwrFact_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_PwrFact;
                if (withBlock != null)
                {
                    // The three removals are independent, so their order does not matter; all
                    // three must happen before the field changes so the old control keeps no
                    // handler.
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_PwrFact = value;
                withBlock = _RB_M_PwrFact;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_Phase
        {
            get
            {
                return _RB_M_Phase;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_Phase_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_Phase;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_Phase = value;
                withBlock = _RB_M_Phase;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_AppPwr
        {
            get
            {
                return _RB_M_AppPwr;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_AppPwr_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_AppPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_AppPwr = value;
                withBlock = _RB_M_AppPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_ActPwr
        {
            get
            {
                return _RB_M_ActPwr;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_ActPwr_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_ActPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_ActPwr = value;
                withBlock = _RB_M_ActPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_ReactPwr
        {
            get
            {
                return _RB_M_ReactPwr;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_ReactPwr_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_ReactPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_ReactPwr = value;
                withBlock = _RB_M_ReactPwr;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_Amps
        {
            get
            {
                return _RB_M_Amps;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_Amps_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_Amps;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_Amps = value;
                withBlock = _RB_M_Amps;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_Volts
        {
            get
            {
                return _RB_M_Volts;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_Volts_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_Volts;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_Volts = value;
                withBlock = _RB_M_Volts;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual RadioButton RB_M_Freq
        {
            get
            {
                return _RB_M_Freq;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = RB_M_Freq_MouseEnter;
                EventHandler obs1 = RB_M_MouseLeave;
                EventHandler obs2 = RB_M_CheckedChanged;
                var withBlock = _RB_M_Freq;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _RB_M_Freq = value;
                withBlock = _RB_M_Freq;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual Label Label74
        {
            get
            {
                return _Label74;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label74 = value;
            }
        }

        internal virtual Label LB_ModeText
        {
            get
            {
                return _LB_ModeText;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LB_ModeText = value;
            }
        }

        internal virtual CheckBox CheckBox10
        {
            get
            {
                return _CheckBox10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // CheckBox10 and CheckBox9 share all three handlers. Hovering either one runs the
                // GroupBox1 resize handlers despite their TextBox1_2 names, and toggling either
                // one runs MinMaxChanged.
                EventHandler obs = TextBox1_2_MouseEnter;
                EventHandler obs1 = TextBox1_2_MouseLeave;
                EventHandler obs2 = MinMaxChanged;
                var withBlock = _CheckBox10;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _CheckBox10 = value;
                withBlock = _CheckBox10;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        internal virtual CheckBox CheckBox9
        {
            get
            {
                return _CheckBox9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obs = TextBox1_2_MouseEnter;
                EventHandler obs1 = TextBox1_2_MouseLeave;
                EventHandler obs2 = MinMaxChanged;
                var withBlock = _CheckBox9;
                if (withBlock != null)
                {
                    withBlock.MouseEnter -= obs;
                    withBlock.MouseLeave -= obs1;
                    withBlock.CheckedChanged -= obs2;
                }

                _CheckBox9 = value;
                withBlock = _CheckBox9;
                if (withBlock != null)
                {
                    withBlock.MouseEnter += obs;
                    withBlock.MouseLeave += obs1;
                    withBlock.CheckedChanged += obs2;
                }
            }
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            // GetSetting reads a per-user value from the Visual Basic program-settings registry
            // key for the given application, section and key. When the value is missing it returns
            // the last argument, so a machine with no stored settings runs with the built-in
            // defaults. The six calls here all read from the same Brand section.
            Brand = Interaction.GetSetting("DeviceSelector", "Brand", "Name", "Dorderia");
            BrandProdFamilyName = Interaction.GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM");
            BrandProdCodeName = Interaction.GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM");
            BrandWebSite = Interaction.GetSetting("DeviceSelector", "Brand", "WebSite", "www.apm-vendor.example");
            // The working-path default sits under the common application data folder, which is
            // shared by all users. The install-path default is the folder the executable started
            // from.
            BrandPath = Interaction.GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\Trumeter");
            BrandInstallPath = Interaction.GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath);

            // Title, menu and status text are all composed from the brand values just read, so
            // changing those registry values changes what the window shows without rebuilding.
            Text = Brand + " CT Meter (with Outputs) " + BrandProdFamilyName + " Configurator";
            APMToolStripMenuItem.Text = BrandProdFamilyName;
            LoadToolStripMenuItem.Text = "&Read  Configuration From " + BrandProdFamilyName;
            SaveToolStripMenuItem1.Text = "&Write  Configuration To " + BrandProdFamilyName;
            AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " + BrandProdFamilyName + " Configurator";
            ToolStripStatusLabel1.Text = BrandProdFamilyName + " Status:";
            // FileSystem.Dir returns an empty string when nothing matches, so the window icon is
            // replaced only when the icon file exists in the install folder. Otherwise the icon
            // set at design time stays.
            if (FileSystem.Dir(BrandInstallPath + @"\Brand.ico") != "")
            {
                this.Icon = new Icon(BrandInstallPath + @"\Brand.Ico");
            }

            // Hands this form instance to Functions before any of the Functions calls later in
            // this method. If the assignment throws, the exception is shown under this form's name
            // and rethrown, so loading does not carry on.
            try
            {
                Functions.FrmMy = this;
            }
            catch (Exception ex)
            {
                var exx = ex;
                Functions.DisplayException( this.Name, exx);
                throw;
            }
            // Interaction.Command returns the command-line text after the program name, so an
            // empty string means the program was started with no arguments.
            if (Interaction.Command() == "")
            {
                // MsgBox with OkCancel returns MsgBoxResult.Cancel, whose value is 2, when the
                // user cancels. In that case the form is closed and EndApp ends the whole
                // application; choosing OK continues loading with a stored device path.
                if (Conversions.ToByte(Interaction.MsgBox("Program started manually, " + BrandProdFamilyName + " functions disabled", MsgBoxStyle.OkCancel, "Warning")) == 2)
                {
                    Close();
                    Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
                }

                // The device path comes from the Hid key in the Program section, with a fixed path
                // as fallback when that key is absent.
                ApmDevicePathName = Interaction.GetSetting("DeviceSelector", "Program", "Hid", @"\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}");
            }
            else
            {
                // Any argument text is taken whole as the device path, without splitting or
                // checking it.
                ApmDevicePathName = Interaction.Command();
            }

            DataStoragePath = Interaction.GetSetting(Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", Application.StartupPath.ToString());
            // Clears any preset name so the file dialog opens without a suggested file.
            OpenFileDialog1.FileName = "";

#region Stuff

            // reset some control values so they are unchanged
            LB_ModeText.Text = "";
            LB_ModeText.Tag = null;

            // The default-loading, copy and form-transfer calls all run before RegisterMyApm.
            // ApmDeviceDetected is tested only after registration, so its value here is whatever
            // that call leaves.
            Functions.GoLoadDefaults();
            Functions.CopyWorkingToStored();
            Functions.TransferDevMemImgWorkingToForm();
            Functions.RegisterMyApm();
            if (ApmDeviceDetected)
            {
                // Reuses the read menu handler, passing on Load's sender and arguments, so an
                // automatic read at startup goes through the same path as choosing the menu item.
                LoadToolStripMenuItem_Click(RuntimeHelpers.GetObjectValue(sender), e);
            }
#endregion

        }

        private void Form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            string DevicePath;
            // A bare file name is resolved against the current working directory, not
            // BrandInstallPath.
            DevicePath = "DeviceSelector.exe";
            // Checking with Dir first avoids Shell throwing when the program is not found. Passing
            // false for Wait lets this window finish closing without waiting for the launched
            // program.
            if (FileSystem.Dir(DevicePath) != "")
            {
                Interaction.Shell(DevicePath, AppWinStyle.NormalFocus, false);
            }
        }

        private void Form1_FormClosed(object sender, FormClosedEventArgs e)
        {
            try
            {
                // Any error from Shutdown is shown under the fixed label frmMain_Closed and then
                // rethrown.
                Functions.Shutdown();
            }
            catch (Exception exx)
            {
                Functions.DisplayException("frmMain_Closed", exx);
                throw;
            }
        }

        private void Button6_Click(object sender, EventArgs e)
        {
            // Disables this whole form first, so its controls ignore input, then makes the Info
            // form from the My project forms collection visible. Nothing in this method re-enables
            // the form.
            Enabled = false;
            My.MyProject.Forms.Info.Visible = true;
        }
#endregion

#region APM

        private void CheckBox1_CheckedChanged(object sender, EventArgs e)
        {
            // Panel6's enabled state follows CheckBox1. Disabling a panel also disables every
            // control inside it.
            if (CheckBox1.Checked)
            {
                Panel6.Enabled = true;
            }
            else
            {
                Panel6.Enabled = false;
            }
        }

        private void CheckBox2_CheckedChanged(object sender, EventArgs e)
        {
            // Both panels switch together, so Panel7 and Panel3 are always either both usable or
            // both disabled after this runs.
            if (CheckBox2.Checked)
            {
                Panel7.Enabled = true;
                Panel3.Enabled = true;
            }
            else
            {
                Panel7.Enabled = false;
                Panel3.Enabled = false;
            }
        }

        private void CheckBox5_CheckedChanged(object sender, EventArgs e)
        {
            // Same paired switching as CheckBox2, here for Panel12 and Panel1.
            if (CheckBox5.Checked)
            {
                Panel12.Enabled = true;
                Panel1.Enabled = true;
            }
            else
            {
                Panel12.Enabled = false;
                Panel1.Enabled = false;
            }
        }

        private void CheckBox6_CheckedChanged(object sender, EventArgs e)
        {
            // Panel13 follows CheckBox6 alone.
            if (CheckBox6.Checked)
            {
                Panel13.Enabled = true;
            }
            else
            {
                Panel13.Enabled = false;
            }
        }

        private void CheckBox7_CheckedChanged(object sender, EventArgs e)
        {
            // GroupBox15 and Label52 are enabled only when CheckBox7 is checked and CheckBox8 is
            // clear, and CheckBox8 itself is usable only while CheckBox7 is checked. For example,
            // with 7 on and 8 off they are enabled, with 7 on and 8 on they are disabled, and with
            // 7 off all three are disabled.
            if (CheckBox7.Checked)
            {
                CheckBox8.Enabled = true;
                if (!CheckBox8.Checked)
                {
                    GroupBox15.Enabled = true;
                    Label52.Enabled = true;
                }
                else
                {
                    GroupBox15.Enabled = false;
                    Label52.Enabled = false;
                }
            }
            else
            {
                // Clearing CheckBox7 disables CheckBox8 but leaves its Checked value as it was, so
                // checking CheckBox7 again restores the previous combination through the branch
                // above.
                GroupBox15.Enabled = false;
                Label52.Enabled = false;
                CheckBox8.Enabled = false;
            }
        }

        private void CheckBox8_CheckedChanged(object sender, EventArgs e)
        {
            // Looks only at CheckBox8's own state. The combined rule with CheckBox7 is applied by
            // CheckBox7_CheckedChanged whenever CheckBox7 changes.
            if (!CheckBox8.Checked)
            {
                GroupBox15.Enabled = true;
                Label52.Enabled = true;
            }
            else
            {
                GroupBox15.Enabled = false;
                Label52.Enabled = false;
            }
        }

        private void TextBox1_2_MouseEnter(object sender, EventArgs e)
        {
            // Stretches GroupBox1 so its height spans from GroupBox2's top to GroupBox20's bottom.
            // With GroupBox2.Top at 20, GroupBox20.Top at 200 and GroupBox20.Height at 60, the
            // height becomes 200 - 20 + 60 = 240. The checked context throws OverflowException if
            // the int sum overflows.
            GroupBox1.Height = checked(GroupBox20.Top - GroupBox2.Top + GroupBox20.Height);
        }

        private void TextBox1_2_MouseLeave(object sender, EventArgs e)
        {
            // Shrinks GroupBox1 back to GroupBox2's height, so outside a hover the two boxes are
            // the same height.
            GroupBox1.Height = GroupBox2.Height;
        }
#endregion
    }
}
