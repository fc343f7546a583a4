/*
 * Event handlers of the meter configurator's main form: start-up branding and device choice, menu
 * commands, and the USB exchanges that read and write the meter's configuration and calibration
 * memory. Configuration moves between form and meter through the shared DevMemImgWorking array,
 * and calibration through DevCalImage. Both go in 32-byte blocks whose offset is placed in
 * SndDat[1] (low byte) and SndDat[2] (high byte) after 0x20 in SndDat[0]. Every handler that talks
 * to the meter first tests ApmDeviceDetected and shows a message box instead when it is false. Tab
 * Enter and Leave events switch the two polling timers, and Panel5 draws the linearisation table
 * from the Lin_In and Lin_Out boxes reached through FormActions.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace _022121_13_R01_04
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// The start: branding from the settings DeviceSelector keeps, the meter path from the
        /// command line (started by hand: the last one DeviceSelector used), the meter found and
        /// identified, then the factory defaults, and the meter's own configuration when it is
        /// connected, shown in the form.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            // GetSetting reads the DeviceSelector/Brand registry values and returns the given
            // default when a value is not stored, so the title and menus always get some text.
            Brand = Interaction.GetSetting("DeviceSelector", "Brand", "Name", "Dorderia");
            BrandProdFamilyName = Interaction.GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM");
            BrandProdCodeName = Interaction.GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM");
            BrandInstallPath = Interaction.GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath);
            // The family name from the settings is used in the title, the menu items and the
            // status label, so a rebrand needs no code change.
            Text = Brand + " Multi-Input Meter " + BrandProdFamilyName + " Configurator";
            APMToolStripMenuItem.Text = BrandProdFamilyName;
            LoadToolStripMenuItem.Text = "&Read  Configuration From " + BrandProdFamilyName;
            SaveToolStripMenuItem1.Text = "&Write  Configuration To " + BrandProdFamilyName;
            AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " + BrandProdFamilyName + " Configurator";
            ToolStripStatusLabel1.Text = BrandProdFamilyName + " Status:";
            // The window icon is replaced only when Dir finds Brand.ico in the install folder;
            // otherwise the designer icon stays.
            if (FileSystem.Dir(BrandInstallPath + @"\Brand.ico") != "")
                Icon = new Icon(BrandInstallPath + @"\Brand.ico");

            // Interaction.Command returns the command-line text after the program name, so this
            // branch runs when no device path was passed.
            if (Interaction.Command() == "")
            {
                // Cancel ends the program.
                if (Interaction.MsgBox("Program started manually, " + BrandProdFamilyName + " functions disabled", MsgBoxStyle.OkCancel, "Warning") == MsgBoxResult.Cancel)
                {
                    Close();
                    ProjectData.EndApp();
                }
                // Without an argument the path comes from the DeviceSelector/Program/Hid setting,
                // falling back to the fixed HID path written here.
                ApmDevicePathName = Interaction.GetSetting("DeviceSelector", "Program", "Hid", @"\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}");
            }
            else
            {
                // The whole command-line text is used unchanged as the device path.
                ApmDevicePathName = Interaction.Command();
            }

            // RegisterMyApm is called before ApmDeviceDetected is tested, and GoLoadDefaults runs
            // before the read, so a failed or skipped read leaves DevMemImgWorking as
            // GoLoadDefaults left it.
            Functions.RegisterMyApm();
            Functions.GoLoadDefaults();
            if (ApmDeviceDetected)
                LoadApmConfigInfo();
            // This transfer runs in every case, also when the meter is absent or its read failed,
            // so the form always shows the working image.
            Functions.TransferDevMemImgWorkingToForm();
        }

        private void ExitToolStripMenuItem_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void LoadFactoryDefaultsToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // The same two steps as at start-up without the meter read, so the form shows the
            // defaults in place of the meter's values.
            Functions.GoLoadDefaults();
            Functions.TransferDevMemImgWorkingToForm();
        }

        private void AllTrackBars_Scroll(object sender, EventArgs e)
        {
            // One handler serves all the track bars, so the refresh is the same whichever bar
            // moved.
            Functions.UpdateScrollBarValues();
        }

        private void LoadToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Without this guard LoadApmConfigInfo would send requests with no meter attached.
            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", MsgBoxStyle.OkOnly, "Error");
                return;
            }
            LoadApmConfigInfo();
        }

        /// <summary>
        /// Reads the 608 bytes the transfers use (0..607) in 32-byte blocks with command 22; the
        /// working image and the form take them only if every block arrived.
        /// </summary>
        private void LoadApmConfigInfo()
        {
            byte I, K_Lo, K_Hi;
            int K;
            byte[] SndDat = new byte[65];
            // Blocks are gathered in this local buffer so that a partial read never touches
            // DevMemImgWorking.
            byte[] MemTmp = new byte[608];
            byte[] RecDat;
            bool FailFlag = false;

            // Nineteen blocks, K = 0, 32, …, 576, the last covering bytes 576 to 607. A failed
            // block sets FailFlag but the loop goes on requesting the rest.
            for (K = 0; K < 608; K += 32)
            {
                // The offset is split into two bytes: K = 320 gives K_Hi = 1 and K_Lo = 64.
                K_Hi = (byte)(K / 256);
                K_Lo = (byte)(K - K_Hi * 256);
                // SndDat[0] is 0x20, which is 32, the same as the block size.
                SndDat[0] = 0X20;
                SndDat[1] = K_Lo;
                SndDat[2] = K_Hi;
                // The second argument equals the number of SndDat bytes filled: 3 here, 35 (3
                // header bytes plus 32 data bytes) in the block write.
                RecDat = Functions.UsbDataIO(22, 3, SndDat);
                // The data starts at reply offset 5, as in the calibration read.
                if (RecDat != null && RecDat.Length > 32 && ApmDeviceDetected)
                {
                    // Reply bytes 5 to 36 become image bytes K to K+31. ApmDeviceDetected is
                    // tested again for each block, so if it turns false during the read, every
                    // block after that counts as failed.
                    for (I = 0; I <= 0X1F; I++)
                        MemTmp[I + K] = RecDat[I + 5];
                }
                else
                {
                    FailFlag = true;
                }
            }
            // The message names the code name, not the family name, as do the other device errors
            // in this file.
            if (FailFlag)
            {
                Interaction.MsgBox("Load " + BrandProdCodeName + " Configuration Failed", MsgBoxStyle.OkOnly, "Error");
                return;
            }
            // MemTmp is 608 bytes, so exactly the transferred region is replaced and anything past
            // it in DevMemImgWorking keeps its value.
            Array.Copy(MemTmp, DevMemImgWorking, MemTmp.Length);
            Functions.TransferDevMemImgWorkingToForm();
        }

        /// <summary>
        /// Writes the form's configuration to the meter in 32-byte blocks with command 21, once
        /// confirmed, then commits it with command 23, whose reply must echo 23.
        /// </summary>
        private void SaveToolStripMenuItem1_Click(object sender, EventArgs e)
        {
            byte I, K_Lo, K_Hi;
            int K;
            byte[] SndDat = new byte[65];
            byte[] RecDat;

            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Configuration data not written", MsgBoxStyle.OkOnly, "Error");
                return;
            }

            // The form is copied into the working image before the confirmation, so even a
            // cancelled write leaves DevMemImgWorking holding the form's values.
            Functions.TransferFormToDevMemImgWorking();

            if (Interaction.MsgBox("Confirm Overwrite configuration data in the " + BrandProdCodeName, MsgBoxStyle.OkCancel, "Confirm") == MsgBoxResult.Cancel)
                return;

            // Same nineteen-block layout as the read: header bytes 0 to 2, then 32 data bytes in
            // SndDat[3] to SndDat[34].
            for (K = 0; K < 608; K += 32)
            {
                K_Hi = (byte)(K / 256);
                K_Lo = (byte)(K - K_Hi * 256);
                SndDat[0] = 0X20;
                SndDat[1] = K_Lo;
                SndDat[2] = K_Hi;
                for (I = 0; I <= 0X1F; I++)
                    SndDat[I + 3] = DevMemImgWorking[I + K];
                // The reply to each block write is not kept; success is judged only from the reply
                // to the command sent after the loop.
                Functions.UsbDataIO(21, 35, SndDat);
            }

            // Command 23 is sent with a length of 0 and the SndDat left from the last block.
            RecDat = Functions.UsbDataIO(23, 0, SndDat);
            if (RecDat == null || RecDat[1] != 23)
                Interaction.MsgBox("Send " + BrandProdCodeName + " Configuration Failed", MsgBoxStyle.OkOnly, "Error");
        }

        private void TabPageFW_Enter(object sender, EventArgs e)
        {
            // Bootloader polling runs only while the firmware tab is shown; Leave switches the
            // timer off again.
            Timer2.Enabled = true;
        }

        private void TabPageFW_Leave(object sender, EventArgs e)
        {
            Timer2.Enabled = false;
        }

        private void Timer2_Tick(object sender, EventArgs e)
        {
            Functions.UpDateBootloaderInformation();
        }

        private void RB_Mod_En_Enable_CheckedChanged(object sender, EventArgs e)
        {
            // Enabling the module makes both setting groups editable; the Disable radio button
            // greys them out again.
            GroupBox17.Enabled = true;
            GroupBox26.Enabled = true;
        }

        private void TB_AI_IC_SR_TextChanged(Object sender, EventArgs e)
        {
            // Shows the ratio TB_AI_IC_SVR / TB_AI_IC_SCR: 100 and 5 give 20. Val reads only the
            // leading number of the text, so non-numeric text counts as 0, and a divisor of 0
            // shows 0 instead of dividing.
            if (Conversion.Val(TB_AI_IC_SCR.Text) == 0.0)
            {
                TB_AI_IC_SR.Text = "0";
            }
            else
            {
                TB_AI_IC_SR.Text = Conversions.ToString(Conversion.Val(TB_AI_IC_SVR.Text) / Conversion.Val(TB_AI_IC_SCR.Text));
            }
        }

        private void Label15_Click(object sender, EventArgs e)
        {

        }

        private void Label57_Click(object sender, EventArgs e)
        {

        }

        private void TB_Mod_Tcp_Static_GW_1_TextChanged(object sender, EventArgs e)
        {

        }

        private void RB_Mod_En_Disable_CheckedChanged(object sender, EventArgs e)
        {
            // Mirrors the Enable handler.
            GroupBox17.Enabled = false;
            GroupBox26.Enabled = false;
        }

        private void CtrlB_Cal_WriteCal_Click(object sender, EventArgs e)
        {
            byte I, K_Lo, K_Hi;
            int K;
            long SgnVal;
            ulong UVal;
            byte[] SndDat = new byte[65];
            byte[] RecDat = null;
            int loopTo;

            // The check comes before the password prompt, so no password is asked for when no
            // meter is attached.
            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Calibration data not written", MsgBoxStyle.OkOnly, "Error");
                return;
            }

            // Once the password is accepted, CalPasswordEntered is set and later writes skip the
            // prompt while it stays true.
            if (CalPasswordEntered || Interaction.InputBox("Password", "Password", "", -1, -1) == "<CAL_PASSWORD>")
            {

                // Assign Cal Data To Image
                CalPasswordEntered = true;

                // A 16-bit field outside -32768..65535 is rejected before the image is changed.
                foreach (TextBox Box in new[] { TB_Cal_AC_Ugain, TB_Cal_AC_Uoffset, TB_Cal_AC_IgainL, TB_Cal_AC_IoffsetL, TB_Cal_AC_IgainN, TB_Cal_AC_IoffsetN, TB_Cal_AC_PoffsetL, TB_Cal_AC_PoffsetN, TB_Cal_AC_QoffsetL, TB_Cal_AC_QoffsetN })
                {
                    // Val then Math.Round, which rounds halves to even: 12.6 gives 13 and 12.5
                    // gives 12.
                    SgnVal = (long)Math.Round(Conversion.Val(Box.Text));
                    // The range admits both signed and unsigned 16-bit values, and the loop
                    // returns before any byte of DevCalImage changes.
                    if (SgnVal < -32768L || SgnVal > 65535L)
                    {
                        Interaction.MsgBox("Calibration gain out of range, Calibration data not written", MsgBoxStyle.OkOnly, "Error");
                        return;
                    }
                }

                // 00-01 Uscale = 512
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_Ugain.Text));
                // Negative 16-bit values are stored as two's complement: -5 becomes 65531, giving
                // low byte 0xFB and high byte 0xFF.
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                // Low byte first, then high byte: 512 gives 0x00 and 0x02. The range loop keeps
                // both results within a byte, so checked does not throw here.
                DevCalImage[0] = checked((byte)(SgnVal & 255L));
                DevCalImage[1] = checked((byte)(SgnVal / 256L));

                // 06-07 Uoffset = 0
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_Uoffset.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[6] = checked((byte)(SgnVal & 255L));
                DevCalImage[7] = checked((byte)(SgnVal / 256L));

                // 02-03 IscaleL = 1024
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_IgainL.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                // The form pairs each scale with its offset, but the image keeps the three scales
                // at 0 to 5 and the three offsets at 6 to 11.
                DevCalImage[2] = checked((byte)(SgnVal & 255L));
                DevCalImage[3] = checked((byte)(SgnVal / 256L));

                // 08-09 IoffsetL = 0
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_IoffsetL.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[8] = checked((byte)(SgnVal & 255L));
                DevCalImage[9] = checked((byte)(SgnVal / 256L));

                // 04-05 IscaleN = 1024
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_IgainN.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[4] = checked((byte)(SgnVal & 255L));
                DevCalImage[5] = checked((byte)(SgnVal / 256L));

                // 10-11 IoffsetN = 0
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_IoffsetN.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[10] = checked((byte)(SgnVal & 255L));
                DevCalImage[11] = checked((byte)(SgnVal / 256L));

                // Pscale (double 84:91) = 100
                // Poffset = 0
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_PscaleL.Text), 84, true);
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_PoffsetL.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                // Offset bytes are P_L 12–13, Q_L 14–15, P_N 16–17 and Q_N 18–19, so P and Q
                // alternate and do not follow the order of the statements here; the read handler
                // uses the same bytes.
                DevCalImage[12] = checked((byte)(SgnVal & 255L));
                DevCalImage[13] = checked((byte)(SgnVal / 256L));

                // Pscale (double 96:103) = 0
                // Poffset = 0
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_PscaleN.Text), 96, true);
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_PoffsetN.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[16] = checked((byte)(SgnVal & 255L));
                DevCalImage[17] = checked((byte)(SgnVal / 256L));

                // Qscale (double 88:95) = 100
                // Qoffset = 0
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_QscaleL.Text), 88, true);
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_QoffsetL.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[14] = checked((byte)(SgnVal & 255L));
                DevCalImage[15] = checked((byte)(SgnVal / 256L));

                // Qscale (double 100:107) = 0
                // Qoffset = 0
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_QscaleN.Text), 100, true);
                SgnVal = (long)Math.Round(Conversion.Val(TB_Cal_AC_QoffsetN.Text));
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[18] = checked((byte)(SgnVal & 255L));
                DevCalImage[19] = checked((byte)(SgnVal / 256L));

                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_SscaleL.Text), 92, true);
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_AC_SscaleN.Text), 104, true);

                // Measurement Mode
                SgnVal = (long)Math.Round(Conversion.Val("&H" + TB_Cal_AC_MMode.Text));
                // The mode text is read as hexadecimal through the &H prefix, so 1A gives 26. This
                // field is not in the range loop, so a value above 0xFFFF makes the checked cast
                // of the high byte throw.
                if (SgnVal < 0L)
                    SgnVal += 65536L;
                DevCalImage[20] = checked((byte)(SgnVal & 255L));
                DevCalImage[21] = checked((byte)(SgnVal / 256L));

                // Low Cost VC0S
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VC0S.Text), 32, true);

                // Low Cost VC0O
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VC0O.Text), 36, true);

                // Low Cost VC1S
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VC1S.Text), 40, true);

                // Low Cost VC1O
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VC1O.Text), 44, true);

                // Low Cost VD01S
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VD01S.Text), 48, true);

                // Low Cost VD01O
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_VD01O.Text), 52, true);

                // Low Cost AC2S
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_AC2S.Text), 56, true);

                // Low Cost AC2O
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_AC2O.Text), 60, true);

                // Low Cost AS3S
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_AS3S.Text), 64, true);

                // Low Cost AS3O
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_AS3O.Text), 68, true);

                // Low Cost WAS
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_WAS.Text), 72, true);

                // Low Cost WSS
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_LC_WSS.Text), 76, true);

                // Conversion VFS
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_M_VFS.Text), 80, true);

                // DAC Scale
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_M_DACS.Text), 500, true);

                // DAC Offset
                Functions.Convert_Double_To_Array(Functions.CDbl_Chk(TB_Cal_M_DACO.Text), 504, true);

                // The serial number text is hexadecimal and is stored low byte first in bytes 508
                // to 511: 12345678 gives 0x78, 0x56, 0x34, 0x12. Bits above the lowest 32 are
                // dropped by the repeated division.
                UVal = (ulong)(long)Math.Round(Conversion.Val("&H" + TB_Cal_M_SN.Text));
                DevCalImage[508] = (byte)(UVal & (ulong)0XFFL);
                UVal = UVal / 256UL;
                DevCalImage[509] = (byte)(UVal & (ulong)0XFFL);
                UVal = UVal / 256UL;
                DevCalImage[510] = (byte)(UVal & (ulong)0XFFL);
                UVal = UVal / 256UL;
                DevCalImage[511] = (byte)(UVal & (ulong)0XFFL);

                // Write In Calibration Data
                for (K = 0, loopTo = 511; K <= loopTo; K += 32)
                {
                    // Sixteen blocks cover 0 to 511 (K = 0 to 480). Conversion.Int of K / 256.0
                    // gives the same high byte as integer division: 480 gives K_Hi 1 and K_Lo 224.
                    K_Hi = (byte)Math.Round(Conversion.Int(K / 256.0));
                    K_Lo = (byte)(K - K_Hi * 256);
                    SndDat[0] = 0X20;
                    SndDat[1] = K_Lo;
                    SndDat[2] = K_Hi;
                    for (I = 0; I <= 0X1F; I++)
                        SndDat[I + 3] = DevCalImage[I + K];
                    // Command 0x85 with 0x23 = 35 bytes, 3 header bytes plus 32 data bytes; a
                    // reply that does not echo 0x85 stops the loop, so later blocks are not sent.
                    RecDat = Functions.UsbDataIO(0X85, 0X23, SndDat);
                    // control transfer
                    if (RecDat == null || RecDat[1] != 0X85)
                        break;
                }

                // After the loop RecDat holds the last reply, which is the failing one when the
                // loop broke early, so one test covers the whole write.
                if (RecDat == null || RecDat[1] != 0X85)
                {
                    Interaction.MsgBox("Send " + BrandProdCodeName + " Configuration Failed", MsgBoxStyle.OkOnly, "Error");
                }
                else
                {
                    // Enable Of the Ram to Rom write
                    CtrlB_Cal_Ram2Rom.Enabled = true;
                }

                // Close USB Device
                SndDat[0] = 1;
                // This command is sent whether the write succeeded or not, and its reply is not
                // examined.
                RecDat = Functions.UsbDataIO(0X8B, 1, SndDat);
            }
        }

        private void CtrlB_Cal_ReadCal_Click(object sender, EventArgs e)
        {
            byte I, K_Lo, K_Hi;
            int K;
            long SgnVal;
            byte[] SndDat = new byte[65];

            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Calibration data not loaded", MsgBoxStyle.OkOnly, "Error");
                return;
            }

            byte[] RecDat;
            bool CalDataFail = false;
            // Same sixteen-block scheme as the write, with command 0x84 and 3 header bytes; the
            // data again starts at reply offset 5.
            for (K = 0; K <= 511; K += 32)
            {
                K_Hi = (byte)Math.Round(Conversion.Int(K / 256.0));
                K_Lo = (byte)(K - K_Hi * 256);
                SndDat[0] = 0X20;
                SndDat[1] = K_Lo;
                SndDat[2] = K_Hi;
                RecDat =Functions.UsbDataIO(0X84, 0X3, SndDat);
                // A null reply, a short reply or a lost connection marks the read failed, but the
                // loop continues, and blocks that did arrive have already been written into
                // DevCalImage.
                if (RecDat != null)
                {
                    if (RecDat.Length > 32)
                    {
                        if (ApmDeviceDetected)
                        {
                            for (I = 0; I <= 0X1F; I++)
                                DevCalImage[I + K] = RecDat[I + 0X5];
                        }
                        else
                        {
                            CalDataFail = true;
                        }
                    }
                    else
                    {
                        CalDataFail = true;
                    }
                }
                else
                {
                    CalDataFail = true;
                }
            }

            // The controls are filled only when every block arrived; otherwise they keep their old
            // text.
            if (!CalDataFail)
            {
                // Download Cal Data To Local Cal Variables

                // 00-01 Uscale = 512
                SgnVal = DevCalImage[1] * 256 + DevCalImage[0];
                // Gains are shown unsigned, 0 to 65535, while the offsets below are turned back
                // into signed values.
                TB_Cal_AC_Ugain.Text = Strings.Format(SgnVal, "###0");

                // 06-07 Uoffset = 0
                SgnVal = DevCalImage[7] * 256 + DevCalImage[6];
                // Two's complement back to signed: 65531 becomes -5.
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_Uoffset.Text = Strings.Format(SgnVal, "###0");

                // 02-03 IscaleL = 1024
                SgnVal = DevCalImage[3] * 256 + DevCalImage[2];
                TB_Cal_AC_IgainL.Text = Strings.Format(SgnVal, "###0");

                // 08-09 IoffsetL = 0
                SgnVal = DevCalImage[9] * 256 + DevCalImage[8];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_IoffsetL.Text = Strings.Format(SgnVal, "###0");

                // 04-05 IscaleN = 1024
                SgnVal = DevCalImage[5] * 256 + DevCalImage[4];
                TB_Cal_AC_IgainN.Text = Strings.Format(SgnVal, "###0");

                // 10-11 IoffsetN = 0
                SgnVal = DevCalImage[11] * 256 + DevCalImage[10];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_IoffsetN.Text = Strings.Format(SgnVal, "###0");

                // Pscale (double 84:91) = 100
                TB_Cal_AC_PscaleL.Text = Conversions.ToString(Functions.Convert_Array_To_Double(84, true));

                // Poffset = 0
                SgnVal = DevCalImage[13] * 256 + DevCalImage[12];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_PoffsetL.Text = Strings.Format(SgnVal, "###0");

                // Pscale (double 96:103) = 0
                TB_Cal_AC_PscaleN.Text = Conversions.ToString(Functions.Convert_Array_To_Double(96, true));

                // Poffset = 0
                SgnVal = DevCalImage[17] * 256 + DevCalImage[16];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_PoffsetN.Text = Strings.Format(SgnVal, "###0");

                // Qscale (double 88:95) = 100
                TB_Cal_AC_QscaleL.Text = Conversions.ToString(Functions.Convert_Array_To_Double(88, true));

                // Qoffset = 0
                SgnVal = DevCalImage[15] * 256 + DevCalImage[14];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_QoffsetL.Text = Strings.Format(SgnVal, "###0");

                // Qscale (double 100:107) = 0
                TB_Cal_AC_QscaleN.Text = Conversions.ToString(Functions.Convert_Array_To_Double(100, true));

                // Qoffset = 0
                SgnVal = DevCalImage[19] * 256 + DevCalImage[18];
                if (SgnVal > 32768L)
                    SgnVal -= 65536L;
                TB_Cal_AC_QoffsetN.Text = Strings.Format(SgnVal, "###0");

                TB_Cal_AC_SscaleL.Text = Conversions.ToString(Functions.Convert_Array_To_Double(92, true));
                TB_Cal_AC_SscaleN.Text = Conversions.ToString(Functions.Convert_Array_To_Double(104, true));

                // Measurement Mode
                SgnVal = DevCalImage[21] * 256 + DevCalImage[20];
                // Shown as four hexadecimal digits padded with zeros: 26 becomes 001A.
                TB_Cal_AC_MMode.Text = Strings.Right("0000" + Conversion.Hex(SgnVal), 4);

                // Low Cost VC0S
                TB_Cal_LC_VC0S.Text = Conversions.ToString(Functions.Convert_Array_To_Double(32, true));

                // Low Cost VC0O
                TB_Cal_LC_VC0O.Text = Conversions.ToString(Functions.Convert_Array_To_Double(36, true));

                // Low Cost VC1S
                TB_Cal_LC_VC1S.Text = Conversions.ToString(Functions.Convert_Array_To_Double(40, true));

                // Low Cost VC1O
                TB_Cal_LC_VC1O.Text = Conversions.ToString(Functions.Convert_Array_To_Double(44, true));

                // Low Cost VD01S
                TB_Cal_LC_VD01S.Text = Conversions.ToString(Functions.Convert_Array_To_Double(48, true));

                // Low Cost VD01O
                TB_Cal_LC_VD01O.Text = Conversions.ToString(Functions.Convert_Array_To_Double(52, true));

                // Low Cost AC2S
                TB_Cal_LC_AC2S.Text = Conversions.ToString(Functions.Convert_Array_To_Double(56, true));

                // Low Cost AC2O
                TB_Cal_LC_AC2O.Text = Conversions.ToString(Functions.Convert_Array_To_Double(60, true));

                // Low Cost AS3S
                TB_Cal_LC_AS3S.Text = Conversions.ToString(Functions.Convert_Array_To_Double(64, true));

                // Low Cost AS3O
                TB_Cal_LC_AS3O.Text = Conversions.ToString(Functions.Convert_Array_To_Double(68, true));

                // Low Cost WAS
                TB_Cal_LC_WAS.Text = Conversions.ToString(Functions.Convert_Array_To_Double(72, true));

                // Low Cost WSS
                TB_Cal_LC_WSS.Text = Conversions.ToString(Functions.Convert_Array_To_Double(76, true));

                // Conversion VFS
                TB_Cal_M_VFS.Text = Conversions.ToString(Functions.Convert_Array_To_Double(80, true));

                // DAC Scale
                TB_Cal_M_DACS.Text = Conversions.ToString(Functions.Convert_Array_To_Double(500, true));

                // DAC Offset
                TB_Cal_M_DACO.Text = Conversions.ToString(Functions.Convert_Array_To_Double(504, true));


                // Serial Number
                TB_Cal_M_SN.Text = Strings.Right("00" + Conversion.Hex(DevCalImage[511]), 2) + Strings.Right("00" + Conversion.Hex(DevCalImage[510]), 2) + Strings.Right("00" + Conversion.Hex(DevCalImage[509]), 2) + Strings.Right("00" + Conversion.Hex(DevCalImage[508]), 2);

                // Enable Calibration Save
                CtrlB_Cal_WriteCal.Enabled = true;

            }
            else
            {
                Interaction.MsgBox("Load " + BrandProdCodeName + " Calibration Data Failed", MsgBoxStyle.OkOnly, "Error");
            }
        }

        private void CtrlB_Cal_Rom2Ram_Click(object sender, EventArgs e)
        {
            byte[] SndDat = new byte[65];

            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Rom 2 Ram not actioned", MsgBoxStyle.OkOnly, "Error");
                return;
            }

            // Sent with a length of 0, and success is the echo of 0x82 in RecDat[1]. The
            // calibration buttons are enabled one after another: this step enables Read, a full
            // read enables Write, and a successful write enables Ram 2 Rom.
            byte[] RecDat = Functions.UsbDataIO(0X82, 0, SndDat); // control transfer
            if (RecDat == null || RecDat[1] != 0X82)
            {
                Interaction.MsgBox(BrandProdCodeName + " Rom 2 Ram Failed", MsgBoxStyle.OkOnly, "Error");
            }
            else
            {
                CtrlB_Cal_ReadCal.Enabled = true;
            }
        }

        private void CtrlB_Cal_Ram2Rom_Click(object sender, EventArgs e)
        {
            byte[] SndDat = new byte[65];

            if (!ApmDeviceDetected)
            {
                Interaction.MsgBox(BrandProdCodeName + " unit not connected, Ram 2 Rom not actioned", MsgBoxStyle.OkOnly, "Error");
                return;
            }

            // The same echo check, with 0x83; this last step enables nothing on success.
            byte[] RecDat = Functions.UsbDataIO(0X83, 0, SndDat); // control transfer
            if (RecDat == null || RecDat[1] != 0X83)
            {
                Interaction.MsgBox(BrandProdCodeName + " Ram 2 Rom Failed", MsgBoxStyle.OkOnly, "Error");
            }
        }

        /// <summary>
        /// The Modbus TCP tab polls the meter's network status while it is shown, as the firmware
        /// tab polls the bootloader.
        /// </summary>
        private void TabPageModbusTcp_Enter(object sender, EventArgs e)
        {
            Timer1.Enabled = true;
        }

        private void TabPageModbusTcp_Leave(object sender, EventArgs e)
        {
            Timer1.Enabled = false;
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            Functions.UpDateModBusInformation();
        }

        private void Track_Scale_NoDataPnts_Scroll(object sender, EventArgs e)
        {
            // The point-count slider uses its own refresh rather than the shared track bar
            // handler.
            Functions.UpdateScrollBar10Values();
        }

        /// <summary>
        /// Any edit in the linearisation table validates it again and redraws its graph.
        /// </summary>
        private void Lin_InOut_TextChanged(object sender, EventArgs e)
        {
            Functions.ValidateAndShowLinear();
        }

        /// <summary>
        /// Draws the in/out table as a polyline scaled to fill Panel5. The scan of minimum and
        /// maximum covers the first Track_Scale_NoDataPnts.Value rows, so the slider has to hold the current
        /// row count before the panel repaints.
        /// </summary>
        private void Panel5_Paint(object sender, PaintEventArgs e)
        {
            // Nothing is drawn while Label74 is visible.
            if (!Label74.Visible)
            {
                short pointCount;
                short i;
                short lastSegment;
                short x1;
                short x2;
                short y1;
                // Row 0 seeds the minimum and maximum of both columns, and the loop compares rows
                // 1 to pointCount − 1.
                double maxIn = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref(0)).Text);
                double minIn = maxIn;
                double maxOut = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref(0)).Text);
                double minOut = maxOut;
                // With the slider at 5, lastIndex is 4 and lastSegment is 3, so five points give
                // four lines.
                pointCount = Convert.ToInt16(Track_Scale_NoDataPnts.Value);
                short lastIndex = Convert.ToInt16(pointCount - 1);
                i = 1;
                // Inside checked, the short arithmetic throws on overflow; the two increments opt
                // out explicitly with unchecked.
                checked
                {
                    while (i <= lastIndex)
                    {
                        if (Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text) > maxIn)
                        {
                            maxIn = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text);
                        }

                        if (Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text) < minIn)
                        {
                            minIn = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text);
                        }

                        if (Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text) > maxOut)
                        {
                            maxOut = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text);
                        }

                        if (Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text) < minOut)
                        {
                            minOut = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text);
                        }

                        i = (short)unchecked(i + 1);
                    }

                    // When every output or every input is the same the scale would divide by zero,
                    // so a flat line across the middle is drawn instead.
                    if (maxOut == minOut || maxIn == minIn)
                    {
                        e.Graphics.DrawLine(Pens.Black, 0, unchecked(Panel5.Height / 2), Panel5.Width, unchecked(Panel5.Height / 2));
                    }
                    else
                    {
                        lastSegment = Convert.ToInt16(pointCount - 2);
                        i = 0;
                        while (i <= lastSegment)
                        {
                            // Each value is scaled to 0 to Width − 1 and 0 to Height − 1: with
                            // minIn 0, maxIn 10 and a 201-pixel-wide panel, input 5 maps to x 100.
                            x1 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text) - minIn) / (maxIn - minIn) * (Panel5.Width - 1)));
                            y1 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text) - minOut) / (maxOut - minOut) * (Panel5.Height - 1)));
                            x2 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)(i + 1))).Text) - minIn) / (maxIn - minIn) * (Panel5.Width - 1)));
                            short y2 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)(i + 1))).Text) - minOut) / (maxOut - minOut) * (Panel5.Height - 1)));
                            // y is flipped so larger outputs are drawn higher. With the 1-pixel
                            // shifts, x runs from -1 to Width − 2 and y from -1 to Height − 2.
                            e.Graphics.DrawLine(Pens.Black, x1 - 1, Panel5.Height - 2 - y1, x2 - 1, Panel5.Height - 2 - y2);
                            i = (short)unchecked(i + 1);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Hides the eleven AC input-type radio buttons.
        /// </summary>
        private void Hide_AC()
        {
            RB_AI_IS_AC_ApP_CT.Visible = false;
            RB_AI_IS_AC_ApP_Shunt.Visible = false;
            RB_AI_IS_AC_AP_CT.Visible = false;
            RB_AI_IS_AC_AP_Shunt.Visible = false;
            RB_AI_IS_AC_C_CT.Visible = false;
            RB_AI_IS_AC_C_Shunt.Visible = false;
            RB_AI_IS_AC_Pf_CT.Visible = false;
            RB_AI_IS_AC_Pf_Shunt.Visible = false;
            RB_AI_IS_AC_RP_CT.Visible = false;
            RB_AI_IS_AC_RP_Shunt.Visible = false;
            RB_AI_IS_AC_V.Visible = false;
        }

        /// <summary>
        /// Hides the frequency input-type radio button.
        /// </summary>
        private void Hide_F()
        {
            RB_AI_IS_Freq.Visible = false;
        }

        /// <summary>
        /// Hides the same buttons as Hide_AC and Hide_F together, plus four DC buttons, sixteen in
        /// all.
        /// </summary>
        private void Hide_MegAlert()
        {
            RB_AI_IS_Freq.Visible = false;
            RB_AI_IS_AC_ApP_CT.Visible = false;
            RB_AI_IS_AC_ApP_Shunt.Visible = false;
            RB_AI_IS_AC_AP_CT.Visible = false;
            RB_AI_IS_AC_AP_Shunt.Visible = false;
            RB_AI_IS_AC_C_CT.Visible = false;
            RB_AI_IS_AC_C_Shunt.Visible = false;
            RB_AI_IS_AC_Pf_CT.Visible = false;
            RB_AI_IS_AC_Pf_Shunt.Visible = false;
            RB_AI_IS_AC_RP_CT.Visible = false;
            RB_AI_IS_AC_RP_Shunt.Visible = false;
            RB_AI_IS_AC_V.Visible = false;
            RB_AI_IS_DC_V_D.Visible = false;
            RB_AI_IS_DC_P_Dir.Visible = false;
            RB_AI_IS_DC_P_Shunt.Visible = false;
            RB_AI_IS_DC_C_Shunt.Visible = false;
        }
    }
}
