/*
 * Fills the settings form from the device memory image in the shared array Form1.DevMemImgWorking.
 * It reads the array through the static field and writes controls on the My.MyProject.Forms.Form1
 * instance. One method walks the form section by section: it tests bit masks for check boxes, maps
 * code bytes to radio buttons with a fallback choice, joins byte runs into text, rebuilds 16-bit
 * values from byte pairs and passes offsets spaced four apart to Convert_Array_To_Double for
 * numeric fields. The array is written back to only where LED intensity bytes 13, 69 and 117 are
 * capped at 100. UpdateScrollBarValues and UpdateScrollBar10Values are each called after the track
 * bars before them have been set.
 */
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace _022121_13_R01_04
{
	internal static partial class Functions
	{
		// ----------------------------------------------------------
// Function:      TransferDevMemImgWorkingToForm
// Description:   Updates the controls on the form with the values stored in the DevMemImgWorking array
//
// Inputs:        N/A
// Returns:       Void
// ----------------------------------------------------------
public static void TransferDevMemImgWorkingToForm()
{
	// MinValue and MaxValue hold the signed 16-bit limits decoded below. iText is reused as the
	// counter of three separate loops and is reset to 0 before each one.
	long MinValue, MaxValue;
	string ConvText;
	short iText;

	// Byte 12 holds a colour code from 0 to 5. Like every radio switch in this method, it only
	// sets the chosen button true and never sets any other button false.
	switch (Form1.DevMemImgWorking[12])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Red.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Green.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Blue.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Yellow.Checked = true;
			break;
		case 4:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Orange.Checked = true;
			break;
		case 5:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_White.Checked = true;
			break;

		// defaults to red if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Disp_DC_LED_Red.Checked = true;
			break;
	}

	// The cap is written into DevMemImgWorking itself, not only the display, so any later reader
	// of the array sees 100; a stored 150 becomes 100 here. TrackBar.Value throws
	// ArgumentOutOfRangeException for a value outside Minimum to Maximum, so this step keeps
	// larger bytes from reaching the next line.
	if (Form1.DevMemImgWorking[13] > 100)
	{
		Form1.DevMemImgWorking[13] = 100;
	}

	My.MyProject.Forms.Form1.Track_Disp_LED_Intensity.Value = Form1.DevMemImgWorking[13];
	My.MyProject.Forms.Form1.Lab_Disp_LED_Intensity.Text = Strings.Format(Form1.DevMemImgWorking[13], "") + "%";
	// Bytes 8 to 11 each become one character through Strings.Chr and are joined in order into a
	// four-character label, so codes 65, 66, 67 and 68 give "ABCD". Every four-character message
	// later in the method is read the same way.
	My.MyProject.Forms.Form1.Lab_Disp_Def_Mess_Edit.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[8])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[9])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[10])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[11]));

	// Mask 192 (0xC0) keeps only the top two bits, so the result is 0, 64, 128 or 192. The default
	// branch is reached only by 192, which selects LDP_3.
	switch (Form1.DevMemImgWorking[0] & 192)
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Disp_LDP_0.Checked = true;
			break;
		case 64:
			My.MyProject.Forms.Form1.RB_Disp_LDP_1.Checked = true;
			break;
		case 128:
			My.MyProject.Forms.Form1.RB_Disp_LDP_2.Checked = true;
			break;
		default:
			My.MyProject.Forms.Form1.RB_Disp_LDP_3.Checked = true;
			break;
	}

	// Bits 0x04, 0x08 and 0x10 of byte 0 each drive one peak check box on its own, so any
	// combination of the three can be checked at once.
	if ((Form1.DevMemImgWorking[0] & 4) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Bar.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Bar.Checked = false;
	}

	if ((Form1.DevMemImgWorking[0] & 8) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Digit.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Digit.Checked = false;
	}

	if ((Form1.DevMemImgWorking[0] & 0x10) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Hold.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Peak_Hold.Checked = false;
	}

	// Test mode is always unchecked on load, whatever the memory image holds.
	My.MyProject.Forms.Form1.CB_Disp_TestMode.Checked = false;

	// Byte 1 packs eight separate flags. Bits 0x01, 0x02, 0x10 and 0x20 are read here, 0x04 and
	// 0x08 for the AO controls below, and 0x40 and 0x80 for the error-message check boxes near the
	// end.
	if ((Form1.DevMemImgWorking[1] & 0x01) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Percent.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Percent.Checked = false;
	}

	if ((Form1.DevMemImgWorking[1] & 0x02) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Centre.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Centre.Checked = false;
	}

	if ((Form1.DevMemImgWorking[1] & 0x10) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Mirror.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_Mirror.Checked = false;
	}

	if ((Form1.DevMemImgWorking[1] & 0x20) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_BarSwop.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_BGS_BarSwop.Checked = false;
	}

	// Only bit 0x20 of byte 3 is read here; bits 0x40 and 0x80 of the same byte are read later for
	// the Bar error messages.
	if ((Form1.DevMemImgWorking[3] & 0x20) != 0)
	{
		My.MyProject.Forms.Form1.CB_Disp_Rounding.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Disp_Rounding.Checked = false;
	}

	// Bytes 22 and 23 hold a 16-bit value, low byte first. Values of 32768 and above are treated as
	// two's-complement negatives. For example, low 0xFE and high 0xFF give 255*256+254 = 65534,
	// and 65534-65536 = -2.
	MinValue = checked(Form1.DevMemImgWorking[23] * 256 + Form1.DevMemImgWorking[22]);

	// Only the upper half of the range is shifted, so 32767 stays positive while 32768 becomes
	// -32768.
	if (MinValue >= 32768)
	{
		MinValue = MinValue - 65536;
	}

	// Bytes 24 and 25 use the same low-then-high layout and sign rule as bytes 22 and 23. Low 0x10
	// and high 0x27 give 39*256+16 = 10000, which stays positive.
	MaxValue = checked(Form1.DevMemImgWorking[25] * 256 + Form1.DevMemImgWorking[24]);

	if (MaxValue >= 32768)
	{
		MaxValue = MaxValue - 65536;
	}

	// The larger decoded value always goes to the Max box and the smaller to the Min box, so
	// limits stored in reverse are still shown in order. With MinValue 500 and MaxValue -2, the
	// Max box shows 500 and the Min box shows -2. The "###0" format prints at least one digit, so
	// zero shows as 0.
	if (MinValue > MaxValue)
	{
		My.MyProject.Forms.Form1.TB_Disp_BGS_Disp_Max.Text = Strings.Format(MinValue, "###0");
		My.MyProject.Forms.Form1.TB_Disp_BGS_Disp_Min.Text = Strings.Format(MaxValue, "###0");
	}
	else
	{
		My.MyProject.Forms.Form1.TB_Disp_BGS_Disp_Max.Text = Strings.Format(MaxValue, "###0");
		My.MyProject.Forms.Form1.TB_Disp_BGS_Disp_Min.Text = Strings.Format(MinValue, "###0");
	}

	// Mask 12 keeps bits 0x04 and 0x08, giving 0, 4, 8 or 12. The default branch catches only 12
	// and selects Cal_5.
	switch (Form1.DevMemImgWorking[2] & 12)
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Disp_Cal_None.Checked = true;
			break;
		case 4:
			My.MyProject.Forms.Form1.RB_Disp_Cal_1.Checked = true;
			break;
		case 8:
			My.MyProject.Forms.Form1.RB_Disp_Cal_2.Checked = true;
			break;
		default:
			My.MyProject.Forms.Form1.RB_Disp_Cal_5.Checked = true;
			break;
	}
	
	// Byte 61 is a whole code rather than a bit field. The recognised codes are 0 to 10, 17 to 21
	// and 32. Any other value, such as 11 or 25, falls to the default and selects AC_V.
	switch (Form1.DevMemImgWorking[61])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_V.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_C_CT.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_C_Shunt.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_AP_CT.Checked = true;
			break;
		case 4:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_AP_Shunt.Checked = true;
			break;
		case 5:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_RP_CT.Checked = true;
			break;
		case 6:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_RP_Shunt.Checked = true;
			break;
		case 7:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_ApP_CT.Checked = true;
			break;
		case 8:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_ApP_Shunt.Checked = true;
			break;
		case 9:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_Pf_CT.Checked = true;
			break;
		case 10:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_Pf_Shunt.Checked = true;
			break;
		case 17:
			My.MyProject.Forms.Form1.RB_AI_IS_DC_V_D.Checked = true;
			break;
		case 18:
			My.MyProject.Forms.Form1.RB_AI_IS_DC_C_Dir.Checked = true;
			break;
		case 19:
			My.MyProject.Forms.Form1.RB_AI_IS_DC_C_Shunt.Checked = true;
			break;
		case 20:
			My.MyProject.Forms.Form1.RB_AI_IS_DC_P_Dir.Checked = true;
			break;
		case 21:
			My.MyProject.Forms.Form1.RB_AI_IS_DC_P_Shunt.Checked = true;
			break;
		case 32:
			My.MyProject.Forms.Form1.RB_AI_IS_Freq.Checked = true;
			break;

		// defaults to AC Voltage if not valid value
		default:
			My.MyProject.Forms.Form1.RB_AI_IS_AC_V.Checked = true;
			break;
	}


	// The four input values come from offsets 484, 488, 492 and 496, four apart. Each is converted
	// to a double and then to text by Conversions.ToString.
	My.MyProject.Forms.Form1.TB_AI_IC_PCTCR.Text = Conversions.ToString(Convert_Array_To_Double(484, false));
	My.MyProject.Forms.Form1.TB_AI_IC_SCTCR.Text = Conversions.ToString(Convert_Array_To_Double(488, false));
	My.MyProject.Forms.Form1.TB_AI_IC_SVR.Text = Conversions.ToString(Convert_Array_To_Double(492, false));
	My.MyProject.Forms.Form1.TB_AI_IC_SCR.Text = Conversions.ToString(Convert_Array_To_Double(496, false));

	if ((Form1.DevMemImgWorking[1] & 0x04) != 0)
	{
		My.MyProject.Forms.Form1.CB_AO_A_Enab.Checked = true;
	}

	else
	{
		My.MyProject.Forms.Form1.CB_AO_A_Enab.Checked = false;
	}

	// When bit 0x08 of byte 1 is set, the 0to20 button is selected; when it is clear, the 4to20
	// button is selected.
	if ((Form1.DevMemImgWorking[1] & 0x08) != 0)
	{
		My.MyProject.Forms.Form1.RB_AO_M_0to20.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_AO_M_4to20.Checked = true;
	}

	// The two AO range values sit at offsets 52 and 56.
	My.MyProject.Forms.Form1.TB_AO_R_4.Text = Conversions.ToString(Convert_Array_To_Double(52, false));
	My.MyProject.Forms.Form1.TB_AO_R_20.Text = Conversions.ToString(Convert_Array_To_Double(56, false));

	// Byte 4 is the alarm 1 flag byte. Its bits are 0x01 enable, 0x02 output enable, 0x04 and 0x08
	// LED mode, 0x10 message enable, 0x20 and 0x40 trigger condition, and 0x80 trigger value type.
	if ((Form1.DevMemImgWorking[4] & 0x01) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_1_E_Enab.Checked = true;
	}

	else
	{
		My.MyProject.Forms.Form1.CB_Alm_1_E_Enab.Checked = false;
	}

	if ((Form1.DevMemImgWorking[4] & 0x02) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_1_A_OP_Enab.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Alm_1_A_OP_Enab.Checked = false;
	}

	// Flash is tested before steady, so when both 0x08 and 0x04 are set, as in byte 0x0C, flash
	// wins. With neither bit set, Steady is still selected, but the LED enable box is cleared and
	// the flash, colour and intensity controls are disabled.
	if ((Form1.DevMemImgWorking[4] & 0x08) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Flash.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_1_A_LED_Enab.Checked = true;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Flash.Enabled = true;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Col.Enabled = true;
		My.MyProject.Forms.Form1.GB_Alm_1_A_LED_Intensity.Enabled = true;
	}
	else if ((Form1.DevMemImgWorking[4] & 0x04) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Steady.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_1_A_LED_Enab.Checked = true;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Flash.Enabled = true;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Col.Enabled = true;
		My.MyProject.Forms.Form1.GB_Alm_1_A_LED_Intensity.Enabled = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Steady.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_1_A_LED_Enab.Checked = false;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Flash.Enabled = false;
		My.MyProject.Forms.Form1.Panel_Alm_1_A_LED_Col.Enabled = false;
		My.MyProject.Forms.Form1.GB_Alm_1_A_LED_Intensity.Enabled = false;
	}

	if ((Form1.DevMemImgWorking[4] & 0x10) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_1_A_Mess_Enab.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Alm_1_A_Mess_Enab.Checked = false;
	}

	// Mask 0x60 yields 0, 0x20, 0x40 or 0x60. Only 0x60, with both bits set, reaches the default
	// and selects Outside.
	switch (Form1.DevMemImgWorking[4] & (0x20 | 0x40))
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Alm_1_T_C_Above.Checked = true;
			break;
		case 0x20:
			My.MyProject.Forms.Form1.RB_Alm_1_T_C_Below.Checked = true;
			break;
		case 0x40:
			My.MyProject.Forms.Form1.RB_Alm_1_T_C_Between.Checked = true;
			break;
		default:
			My.MyProject.Forms.Form1.RB_Alm_1_T_C_Outside.Checked = true;
			break;
	}

	if ((Form1.DevMemImgWorking[4] & 0x80) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_1_T_V_D.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_1_T_V_H.Checked = true;
	}

	// When byte 5 bit 0x02 is set, the Off button is selected; when it is clear, the On button is
	// selected.
	if ((Form1.DevMemImgWorking[5] & 0x02) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_1_A_OP_Off.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_1_A_OP_On.Checked = true;
	}

	// The alarm 1 message text is bytes 64 to 67, built the same way as the display message from
	// bytes 8 to 11.
	My.MyProject.Forms.Form1.Lab_Alm_1_A_Mess_Text.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[64])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[65])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[66])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[67]));

	// Byte 68 uses the same 0 to 5 colour codes as byte 12, with the same fallback to Red.
	switch (Form1.DevMemImgWorking[68])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Red.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Green.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Blue.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Yellow.Checked = true;
			break;
		case 4:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Orange.Checked = true;
			break;
		case 5:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_White.Checked = true;
			break;

		// defaults to Red if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Alm_1_A_LED_Red.Checked = true;
			break;
	}

	// This is the same write-back cap as for byte 13, applied to the alarm 1 LED intensity in byte
	// 69.
	if (Form1.DevMemImgWorking[69] > 100)
	{
		Form1.DevMemImgWorking[69] = 100;
	}

	My.MyProject.Forms.Form1.Track_Alm_1_A_LED_Intensity.Value = Form1.DevMemImgWorking[69];
	My.MyProject.Forms.Form1.Lab_Alm_1_A_LED_Intensity.Text = Strings.Format(Form1.DevMemImgWorking[69], "") + "%";
	// The alarm 1 threshold values come from offsets 78 and 82. The value at 86 feeds the track
	// bar below, and offsets 90 to 102 feed the four band limits.
	My.MyProject.Forms.Form1.TB_Alm_1_T_V_H_Above.Text = Conversions.ToString(Convert_Array_To_Double(78, false));
	My.MyProject.Forms.Form1.TB_Alm_1_T_V_H_Below.Text = Conversions.ToString(Convert_Array_To_Double(82, false));

	// The value at offset 86 is scaled by ten, so the bar works in tenths. A scaled value past
	// either end is pinned to that end; otherwise it is rounded. Math.Round rounds halves to even,
	// so 12.34 gives 123 and 12.25 gives 122.
	if (Convert_Array_To_Double(86, false) * 10 > My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Maximum)
	{
		My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Value = My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Maximum;
	}
	else if (Convert_Array_To_Double(86, false) * 10 < My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Minimum)
	{
		My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Value = My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Minimum;
	}
	else
	{
		// The checked cast cannot overflow here, because the branches above have already kept the
		// scaled value within the bar's Minimum and Maximum.
		My.MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Value = checked((int)Math.Round(Convert_Array_To_Double(86, false) * 10));
	}

	// Called once the alarm 1 track bar holds its new value.
	UpdateScrollBarValues();

	My.MyProject.Forms.Form1.TB_Alm_1_T_V_D_TopUpper.Text = Conversions.ToString(Convert_Array_To_Double(90, false));
	My.MyProject.Forms.Form1.TB_Alm_1_T_V_D_TopLower.Text = Conversions.ToString(Convert_Array_To_Double(94, false));
	My.MyProject.Forms.Form1.TB_Alm_1_T_V_D_BottomUpper.Text = Conversions.ToString(Convert_Array_To_Double(98, false));
	My.MyProject.Forms.Form1.TB_Alm_1_T_V_D_BottomLower.Text = Conversions.ToString(Convert_Array_To_Double(102, false));

	// Alarm 2 repeats the alarm 1 block. Byte 6 takes the place of byte 4 and byte 7 that of byte
	// 5, and every alarm 1 array offset moves up by 48, so 64 becomes 112, 86 becomes 134 and 102
	// becomes 150.
	if ((Form1.DevMemImgWorking[6] & 0x01) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_2_E_Enab.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Alm_2_E_Enab.Checked = false;
	}

	if ((Form1.DevMemImgWorking[6] & 0x02) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_2_A_OP_Enab.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Alm_2_A_OP_Enab.Checked = false;
	}

	// Alarm 2 uses the same priority as alarm 1: flash bit 0x08 is tested before steady bit 0x04.
	if ((Form1.DevMemImgWorking[6] & 0x08) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Flash.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_2_A_LED_Enab.Checked = true;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Flash.Enabled = true;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Col.Enabled = true;
		My.MyProject.Forms.Form1.GB_Alm_2_A_LED_Intensity.Enabled = true;
	}
	else if ((Form1.DevMemImgWorking[6] & 0x04) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Steady.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_2_A_LED_Enab.Checked = true;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Flash.Enabled = true;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Col.Enabled = true;
		My.MyProject.Forms.Form1.GB_Alm_2_A_LED_Intensity.Enabled = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Steady.Checked = true;
		My.MyProject.Forms.Form1.CB_Alm_2_A_LED_Enab.Checked = false;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Flash.Enabled = false;
		My.MyProject.Forms.Form1.Panel_Alm_2_A_LED_Col.Enabled = false;
		My.MyProject.Forms.Form1.GB_Alm_2_A_LED_Intensity.Enabled = false;
	}

	if ((Form1.DevMemImgWorking[6] & 0x10) != 0)
	{
		My.MyProject.Forms.Form1.CB_Alm_2_A_Mess_Enab.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Alm_2_A_Mess_Enab.Checked = false;
	}

	switch (Form1.DevMemImgWorking[6] & (0x20 | 0x40))
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Alm_2_T_C_Above.Checked = true;
			break;
		case 0x20:
			My.MyProject.Forms.Form1.RB_Alm_2_T_C_Below.Checked = true;
			break;
		case 0x40:
			My.MyProject.Forms.Form1.RB_Alm_2_T_C_Between.Checked = true;
			break;
		default:
			My.MyProject.Forms.Form1.RB_Alm_2_T_C_Outside.Checked = true;
			break;
	}

	if ((Form1.DevMemImgWorking[6] & 0x80) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_2_T_V_D.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_2_T_V_H.Checked = true;
	}

	if ((Form1.DevMemImgWorking[7] & 0x02) != 0)
	{
		My.MyProject.Forms.Form1.RB_Alm_2_A_OP_Off.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Alm_2_A_OP_On.Checked = true;
	}

	My.MyProject.Forms.Form1.Lab_Alm_2_A_Mess_Text.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[112])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[113])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[114])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[115]));

	switch (Form1.DevMemImgWorking[116])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Red.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Green.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Blue.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Yellow.Checked = true;
			break;
		case 4:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Orange.Checked = true;
			break;
		case 5:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_White.Checked = true;
			break;

		// defaults to Red if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Alm_2_A_LED_Red.Checked = true;
			break;
	}

	// This is the same write-back cap, applied to the alarm 2 LED intensity in byte 117.
	if (Form1.DevMemImgWorking[117] > 100)
	{
		Form1.DevMemImgWorking[117] = 100;
	}

	My.MyProject.Forms.Form1.Track_Alm_2_A_LED_Intensity.Value = Form1.DevMemImgWorking[117];
	My.MyProject.Forms.Form1.Lab_Alm_2_A_LED_Intensity.Text = Strings.Format(Form1.DevMemImgWorking[117], "") + "%";
	My.MyProject.Forms.Form1.TB_Alm_2_T_V_H_Above.Text = Conversions.ToString(Convert_Array_To_Double(126, false));
	My.MyProject.Forms.Form1.TB_Alm_2_T_V_H_Below.Text = Conversions.ToString(Convert_Array_To_Double(130, false));

	// Offset 134 is scaled by ten and pinned to the alarm 2 bar's ends, just as offset 86 was for
	// alarm 1.
	if (Convert_Array_To_Double(134, false) * 10 > My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Maximum)
	{
		My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Value = My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Maximum;
	}
	else if (Convert_Array_To_Double(134, false) * 10 < My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Minimum)
	{
		My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Value = My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Minimum;
	}
	else
	{
		My.MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Value = checked((int)Math.Round(Convert_Array_To_Double(134, false) * 10));
	}

	My.MyProject.Forms.Form1.TB_Alm_2_T_V_D_TopUpper.Text = Conversions.ToString(Convert_Array_To_Double(138, false));
	My.MyProject.Forms.Form1.TB_Alm_2_T_V_D_TopLower.Text = Conversions.ToString(Convert_Array_To_Double(142, false));
	My.MyProject.Forms.Form1.TB_Alm_2_T_V_D_BottomUpper.Text = Conversions.ToString(Convert_Array_To_Double(146, false));
	My.MyProject.Forms.Form1.TB_Alm_2_T_V_D_BottomLower.Text = Conversions.ToString(Convert_Array_To_Double(150, false));

	// Bytes 43, 44, 45, 62 and 63 each hold a response speed code from 0 to 3 for one group of
	// buttons. Any value above 3 falls back to Fast.
	switch (Form1.DevMemImgWorking[43])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Resp_B_Fast.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Resp_B_Medium.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Resp_B_Slow.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Resp_B_VSlow.Checked = true;
			break;

		// defaults to Fast if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Resp_B_Fast.Checked = true;
			break;
	}

	switch (Form1.DevMemImgWorking[44])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Resp_D_Fast.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Resp_D_Medium.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Resp_D_Slow.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Resp_D_Vslow.Checked = true;
			break;

		// defaults to Fast if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Resp_D_Fast.Checked = true;
			break;
	}

	switch (Form1.DevMemImgWorking[45])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Resp_Alm_Fast.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Resp_Alm_Medium.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Resp_Alm_Slow.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Resp_Alm_VSlow.Checked = true;
			break;

		// defaults to Fast if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Resp_Alm_Fast.Checked = true;
			break;
	}

	// Byte 47 goes to the peak track bar unchanged, without the tenfold scaling used for the alarm
	// bars. It is pinned to the bar's Minimum or Maximum when it falls outside them.
	if (Form1.DevMemImgWorking[47] > My.MyProject.Forms.Form1.Track_Resp_Peak.Maximum)
	{
		My.MyProject.Forms.Form1.Track_Resp_Peak.Value = My.MyProject.Forms.Form1.Track_Resp_Peak.Maximum;
	}
	else if (Form1.DevMemImgWorking[47] < My.MyProject.Forms.Form1.Track_Resp_Peak.Minimum)
	{
		My.MyProject.Forms.Form1.Track_Resp_Peak.Value = My.MyProject.Forms.Form1.Track_Resp_Peak.Minimum;
	}
	else
	{
		My.MyProject.Forms.Form1.Track_Resp_Peak.Value = Form1.DevMemImgWorking[47];
	}

	// Runs only after the alarm 2 and peak track bars hold their new values.
	UpdateScrollBarValues();

	switch (Form1.DevMemImgWorking[62])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Resp_Dac_Fast.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Resp_Dac_Medium.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Resp_Dac_Slow.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Resp_Dac_VSlow.Checked = true;
			break;

		// defaults to Fast if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Resp_Dac_Fast.Checked = true;
			break;
	}

	switch (Form1.DevMemImgWorking[63])
	{
		case 0:
			My.MyProject.Forms.Form1.RB_Resp_Mod_Fast.Checked = true;
			break;
		case 1:
			My.MyProject.Forms.Form1.RB_Resp_Mod_Medium.Checked = true;
			break;
		case 2:
			My.MyProject.Forms.Form1.RB_Resp_Mod_Slow.Checked = true;
			break;
		case 3:
			My.MyProject.Forms.Form1.RB_Resp_Mod_VSlow.Checked = true;
			break;

		// defaults to Fast if not valid value
		default:
			My.MyProject.Forms.Form1.RB_Resp_Mod_Fast.Checked = true;
			break;
	}

	// The low two bits of byte 0 pick the scale mode: 0 selects None, 1 selects SO, and both 2 and
	// 3 select Lin.
	if ((Form1.DevMemImgWorking[0] & 0x03) == 0)
	{
		My.MyProject.Forms.Form1.RB_Scale_None.Checked = true;
	}
	else if ((Form1.DevMemImgWorking[0] & 0x03) == 1)
	{
		My.MyProject.Forms.Form1.RB_Scale_SO.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Scale_Lin.Checked = true;
	}

	// The SO scale and offset come from offsets 156 and 160.
	My.MyProject.Forms.Form1.TB_Scale_SO_Scale.Text = Conversions.ToString(Convert_Array_To_Double(156, false));
	My.MyProject.Forms.Form1.TB_Scale_SO_Offset.Text = Conversions.ToString(Convert_Array_To_Double(160, false));

	// The do-while runs its body before testing, so starting from 0 it fills exactly 20 entries, 0
	// through 19. It reads offsets 164 + 4*iText, from 164 up to 240.
	iText = 0;

	do
	{
		checked
		{
			// populate input scale linearization table
			NewLateBinding.LateSetComplex(FormActions.Get_Lin_In_Ref((byte)iText), null, "Text", new object[] { Convert_Array_To_Double(164 + (4 * iText), false) }, null, null, false, true);
			iText = unchecked((short)(iText + 1));
		}
	}

	while (iText <= 19);

	// The output table uses the same 20-entry loop with offsets 244 + 4*iText, from 244 up to 320.
	// It starts straight after the input table, whose last entry begins at 240.
	iText = 0;

	do
	{
		checked
		{
			// populate output scale linearization table
			NewLateBinding.LateSetComplex(FormActions.Get_Lin_Out_Ref((byte)iText), null, "Text", new object[] { Convert_Array_To_Double(244 + (4 * iText), false) }, null, null, false, true);
			iText = unchecked((short)(iText + 1));
		}
	}

	while (iText <= 19);

	// A stored count from 1 to 19 is shown plus one, so byte 7 sets the bar to 8 and byte 19 sets
	// it to 20. A value of 0, or anything above 19, also sets it to 20.
	if (Form1.DevMemImgWorking[60] >= 1 & Form1.DevMemImgWorking[60] <= 19)
	{
		My.MyProject.Forms.Form1.Track_Scale_NoDataPnts.Value = checked(Form1.DevMemImgWorking[60] + 1);
	}
	else
	{
		My.MyProject.Forms.Form1.Track_Scale_NoDataPnts.Value = 20;
	}

	// Called after the data point count bar has been set.
	UpdateScrollBar10Values();

	// Bits 0x10 and 0x20 of byte 2 choose between the Mod_En buttons and between the Mod_Tcp_DHCP
	// buttons, each picking one of two.
	if ((Form1.DevMemImgWorking[2] & 0x10) != 0)
	{
		My.MyProject.Forms.Form1.RB_Mod_En_Enable.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Mod_En_Disable.Checked = true;
	}

	if ((Form1.DevMemImgWorking[2] & 0x20) != 0)
	{
		My.MyProject.Forms.Form1.RB_Mod_Tcp_DHCP_Enable.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.RB_Mod_Tcp_DHCP_Disable.Checked = true;
	}

	// Bytes 508 to 527 hold five groups of four bytes, one byte per text box, each shown as its
	// decimal number. The groups are IP at 508 to 511, SM at 512 to 515, GW at 516 to 519, DNS1 at
	// 520 to 523 and DNS2 at 524 to 527.
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_1.Text = Conversions.ToString(Form1.DevMemImgWorking[508]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_2.Text = Conversions.ToString(Form1.DevMemImgWorking[509]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_3.Text = Conversions.ToString(Form1.DevMemImgWorking[510]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_4.Text = Conversions.ToString(Form1.DevMemImgWorking[511]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_1.Text = Conversions.ToString(Form1.DevMemImgWorking[512]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_2.Text = Conversions.ToString(Form1.DevMemImgWorking[513]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_3.Text = Conversions.ToString(Form1.DevMemImgWorking[514]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_4.Text = Conversions.ToString(Form1.DevMemImgWorking[515]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_1.Text = Conversions.ToString(Form1.DevMemImgWorking[516]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_2.Text = Conversions.ToString(Form1.DevMemImgWorking[517]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_3.Text = Conversions.ToString(Form1.DevMemImgWorking[518]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_4.Text = Conversions.ToString(Form1.DevMemImgWorking[519]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_1.Text = Conversions.ToString(Form1.DevMemImgWorking[520]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_2.Text = Conversions.ToString(Form1.DevMemImgWorking[521]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_3.Text = Conversions.ToString(Form1.DevMemImgWorking[522]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_4.Text = Conversions.ToString(Form1.DevMemImgWorking[523]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_1.Text = Conversions.ToString(Form1.DevMemImgWorking[524]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_2.Text = Conversions.ToString(Form1.DevMemImgWorking[525]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_3.Text = Conversions.ToString(Form1.DevMemImgWorking[526]);
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_4.Text = Conversions.ToString(Form1.DevMemImgWorking[527]);

	// The host field is a fixed 16 bytes at 576 to 591, and each byte becomes one character.
	// Strings.RTrim then strips trailing spaces only, so padding with any other character, such as
	// code 0, stays in the text.
	ConvText = "";

	iText = 0;

	do
	{
		checked
		{
			ConvText = ConvText + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[576 + iText]));
			iText = unchecked((short)(iText + 1));
		}
	}

	while (iText <= 15);

	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_Host.Text = Strings.RTrim(ConvText);

	// The IF field is the next 16 bytes, 592 to 607, read and trimmed the same way.
	ConvText = "";

	iText = 0;

	do
	{
		checked
		{
			ConvText = ConvText + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[592 + iText]));
			iText = unchecked((short)(iText + 1));
		}
	}

	while (iText <= 15);

	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_IF.Text = Strings.RTrim(ConvText);
	// Both numbers are stored low byte first with no sign adjustment, so each ranges from 0 to
	// 65535. For example, byte 500 = 2 and byte 501 = 1 give 2 + 256*1 = 258.
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_MB_Adr.Text = Conversions.ToString(checked(Form1.DevMemImgWorking[500] + 256 * Form1.DevMemImgWorking[501]));
	My.MyProject.Forms.Form1.TB_Mod_Tcp_Static_MB_Timeout.Text = Conversions.ToString(checked(Form1.DevMemImgWorking[502] + 256 * Form1.DevMemImgWorking[503]));
	// The slave ID is the single byte at 560, shown as its decimal value.
	My.MyProject.Forms.Form1.TB_Mod_Rtu_SlaveID.Text = Conversions.ToString(Form1.DevMemImgWorking[560]);

	// Bytes 561 and 562 are list indexes. An index at or beyond the list's item count would make
	// SelectedIndex throw, so such a value falls back to the first item instead.
	if (Form1.DevMemImgWorking[561] < My.MyProject.Forms.Form1.LB_Mod_Rtu_BaudRate.Items.Count)
	{
		My.MyProject.Forms.Form1.LB_Mod_Rtu_BaudRate.SelectedIndex = Form1.DevMemImgWorking[561];
	}
	else
	{
		My.MyProject.Forms.Form1.LB_Mod_Rtu_BaudRate.SelectedIndex = 0;
	}

	if (Form1.DevMemImgWorking[562] < My.MyProject.Forms.Form1.LB_Mod_Rtu_Parity.Items.Count)
	{
		My.MyProject.Forms.Form1.LB_Mod_Rtu_Parity.SelectedIndex = Form1.DevMemImgWorking[562];
	}
	else
	{
		My.MyProject.Forms.Form1.LB_Mod_Rtu_Parity.SelectedIndex = 0;
	}

	// Bits 0x40 and 0x80 of bytes 1, 2 and 3 enable the six error messages, Max then Min, for
	// Disp, Lin and Bar in that order.
	if ((Form1.DevMemImgWorking[1] & 0x40) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_DispMax.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_DispMax.Checked = false;
	}

	if ((Form1.DevMemImgWorking[1] & 0x80) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_DispMin.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_DispMin.Checked = false;
	}

	if ((Form1.DevMemImgWorking[2] & 0x40) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_LinMax.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_LinMax.Checked = false;
	}

	if ((Form1.DevMemImgWorking[2] & 0x80) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_LinMin.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_LinMin.Checked = false;
	}

	if ((Form1.DevMemImgWorking[3] & 0x40) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_BarMax.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_BarMax.Checked = false;
	}

	if ((Form1.DevMemImgWorking[3] & 0x80) != 0)
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_BarMin.Checked = true;
	}
	else
	{
		My.MyProject.Forms.Form1.CB_Err_Mess_BarMin.Checked = false;
	}

	// The six error texts are consecutive four-byte groups from 528 to 551. They follow the same
	// DispMax, DispMin, LinMax, LinMin, BarMax, BarMin order as the check boxes.
	My.MyProject.Forms.Form1.Lab_Err_Mess_DispMax.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[528])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[529])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[530])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[531]));
	My.MyProject.Forms.Form1.Lab_Err_Mess_DispMin.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[532])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[533])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[534])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[535]));
	My.MyProject.Forms.Form1.Lab_Err_Mess_LinMax.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[536])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[537])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[538])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[539]));
	My.MyProject.Forms.Form1.Lab_Err_Mess_LinMin.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[540])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[541])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[542])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[543]));
	My.MyProject.Forms.Form1.Lab_Err_Mess_BarMax.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[544])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[545])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[546])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[547]));
	My.MyProject.Forms.Form1.Lab_Err_Mess_BarMin.Text = Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[548])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[549])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[550])) + Conversions.ToString(Strings.Chr(Form1.DevMemImgWorking[551]));
}
	}
}
