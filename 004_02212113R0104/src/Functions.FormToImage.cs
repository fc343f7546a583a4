/*
 * Reads the settings shown on the main form and packs them into the shared byte array
 * Form1.DevMemImgWorking, with each setting at a fixed offset. Bytes 0 to 7 are cleared first and
 * then built up as bit flags, with each checked option adding its bit value. Option groups become
 * small code bytes. Colours become pairs of bytes with the low byte first. Text labels are copied
 * one character per byte, and numeric text boxes and linearisation points go through
 * Convert_Double_To_Array at offsets spaced four apart. Every narrowing cast is checked, so a
 * value outside a byte's range throws OverflowException partway through and leaves the image only
 * partly rewritten.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using _022121_13_R01_04.My;

namespace _022121_13_R01_04
{
	internal static partial class Functions
	{
		/// <summary>
		/// Takes no arguments and returns nothing; its only output is the writes into
		/// Form1.DevMemImgWorking. Bytes that this method never assigns keep whatever they held
		/// before the call. Several inputs must already be in range: trackbar values must fit a
		/// byte, label texts must be long enough for every character read, and list boxes need a
		/// selection.
		/// </summary>
		public static void TransferFormToDevMemImgWorking()
		{
			// The flag bytes are built by adding bit values further down, so they must start at
			// zero. Without this reset, flags from an earlier call would remain set, and a checked
			// addition could overflow past 255.
			Form1.DevMemImgWorking[0] = 0;
			Form1.DevMemImgWorking[1] = 0;
			Form1.DevMemImgWorking[2] = 0;
			Form1.DevMemImgWorking[3] = 0;
			Form1.DevMemImgWorking[4] = 0;
			Form1.DevMemImgWorking[5] = 0;
			Form1.DevMemImgWorking[6] = 0;
			Form1.DevMemImgWorking[7] = 0;
			// The display LED intensity is stored raw in byte 13 and then used as the multiplier
			// for all four colour channels below. A trackbar value above 255 throws here.
			Form1.DevMemImgWorking[13] = checked((byte)MyProject.Forms.Form1.Track_Disp_LED_Intensity.Value);
			long rangeValue, red, green, blue, white;
			// Each colour choice writes a code of 0 to 5 into byte 12 and sets a percentage share
			// for the red, green, blue and white channels. Yellow and orange are mixes of red and
			// green whose shares add up to 100.
			if (MyProject.Forms.Form1.RB_Disp_DC_LED_Red.Checked)
			{
				Form1.DevMemImgWorking[12] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Disp_DC_LED_Green.Checked)
			{
				Form1.DevMemImgWorking[12] = 1;
				red = 0L;
				green = 100L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Disp_DC_LED_Blue.Checked)
			{
				Form1.DevMemImgWorking[12] = 2;
				red = 0L;
				green = 0L;
				blue = 100L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Disp_DC_LED_Yellow.Checked)
			{
				Form1.DevMemImgWorking[12] = 3;
				red = 75L;
				green = 25L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Disp_DC_LED_Orange.Checked)
			{
				Form1.DevMemImgWorking[12] = 4;
				red = 90L;
				green = 10L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Disp_DC_LED_White.Checked)
			{
				Form1.DevMemImgWorking[12] = 5;
				red = 0L;
				green = 0L;
				blue = 0L;
				white = 100L;
			}
			else
			{
				// When no colour button is checked, the code falls back to red: code 0 and red at
				// 100 percent.
				Form1.DevMemImgWorking[12] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			// Each channel is share × intensity × 6.5535, rounded to a whole number. With red at
			// 100 and intensity 100 this gives 65535. With yellow's red share of 75 at intensity
			// 100 it gives 49151.25, which rounds to 49151.
			red = checked((long)Math.Round(6.5535 * red * (double)Form1.DevMemImgWorking[13]));
			// The 16-bit result is split with the low byte first and the high byte next. 65535
			// gives 255 and 255, and 49151 gives 255 and 191. The high byte is not masked, so any
			// result of 65536 or more throws. Red at 100 percent with intensity 101 gives 66190,
			// whose high byte would be 258.
			Form1.DevMemImgWorking[14] = checked((byte)unchecked(red & 255L));
			Form1.DevMemImgWorking[15] = checked((byte)(red / 256L));
			green = checked((long)Math.Round(6.5535 * green * (double)Form1.DevMemImgWorking[13]));
			Form1.DevMemImgWorking[16] = checked((byte)unchecked(green & 255L));
			Form1.DevMemImgWorking[17] = checked((byte)(green / 256L));
			blue = checked((long)Math.Round(6.5535 * blue * (double)Form1.DevMemImgWorking[13]));
			Form1.DevMemImgWorking[18] = checked((byte)unchecked(blue & 255L));
			Form1.DevMemImgWorking[19] = checked((byte)(blue / 256L));
			white = checked((long)Math.Round(6.5535 * white * (double)Form1.DevMemImgWorking[13]));
			Form1.DevMemImgWorking[20] = checked((byte)unchecked(white & 255L));
			Form1.DevMemImgWorking[21] = checked((byte)(white / 256L));
			// Copies the first four characters of the default message label into bytes 8 to 11.
			// Strings.Mid returns an empty string past the end of the text, and Strings.Asc throws
			// on an empty string, so the label must hold at least four characters.
			Form1.DevMemImgWorking[8] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_Def_Mess_Edit.Text, 1, 1)));
			Form1.DevMemImgWorking[9] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_Def_Mess_Edit.Text, 2, 1)));
			Form1.DevMemImgWorking[10] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_Def_Mess_Edit.Text, 3, 1)));
			Form1.DevMemImgWorking[11] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_Def_Mess_Edit.Text, 4, 1)));
			// This radio group fills bits 6 and 7 of byte 0 with the values 0, 64, 128 or 192. If
			// none of the buttons is checked, both bits stay clear.
			if (MyProject.Forms.Form1.RB_Disp_LDP_0.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 0));
			}
			else if (MyProject.Forms.Form1.RB_Disp_LDP_1.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 64));
			}
			else if (MyProject.Forms.Form1.RB_Disp_LDP_2.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 128));
			}
			else if (MyProject.Forms.Form1.RB_Disp_LDP_3.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 192));
			}
			// The peak bar, peak digit, peak hold and test mode options take bits 2 to 5 of byte
			// 0. The scale choice further down fills bits 0 and 1, so byte 0 ends up fully packed.
			// For example, LDP_2 with peak hold and linear scale gives 128 + 16 + 2 = 146.
			if (MyProject.Forms.Form1.CB_Disp_BGS_Peak_Bar.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 4));
			}
			if (MyProject.Forms.Form1.CB_Disp_BGS_Peak_Digit.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 8));
			}
			if (MyProject.Forms.Form1.CB_Disp_BGS_Peak_Hold.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 16));
			}
			if (MyProject.Forms.Form1.CB_Disp_TestMode.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 32));
			}
			// Byte 1 collects bits from several tabs: percent 1, centre 2, mirror 16 and bar swap
			// 32 here. Bits 4 and 8 come from the analogue output tab, and bits 64 and 128 come
			// from the error message tab.
			if (MyProject.Forms.Form1.CB_Disp_BGS_Percent.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 1));
			}
			if (MyProject.Forms.Form1.CB_Disp_BGS_Centre.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 2));
			}
			if (MyProject.Forms.Form1.CB_Disp_BGS_Mirror.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 16));
			}
			if (MyProject.Forms.Form1.CB_Disp_BGS_BarSwop.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 32));
			}
			// The display maximum is rounded to a whole number and stored in bytes 22 and 23, low
			// byte first.
			rangeValue = checked((long)Math.Round(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Disp_BGS_Disp_Max.Text)));
			Form1.DevMemImgWorking[22] = checked((byte)unchecked(rangeValue & 255L));
			// Conversion.Int floors the quotient and the mask keeps the result within one byte, so
			// out-of-range values wrap instead of throwing. A value of 1000 gives 232 and 3. A
			// value of -1 gives 255 and 255, because Int(-1/256) is -1 and -1 & 255 is 255. A
			// value of 65536 wraps to 0 and 0.
			Form1.DevMemImgWorking[23] = checked((byte)((long)Conversion.Int((double)rangeValue / 256.0) & 255L));
			// The display minimum is stored the same way in bytes 24 and 25.
			rangeValue = checked((long)Math.Round(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Disp_BGS_Disp_Min.Text)));
			Form1.DevMemImgWorking[24] = checked((byte)unchecked(rangeValue & 255L));
			Form1.DevMemImgWorking[25] = checked((byte)((long)Conversion.Int((double)rangeValue / 256.0) & 255L));
			// Five bar-graph scale labels fill the 17 bytes from 26 to 42. The first character of
			// each label is a sign, and the remaining characters are copied as text. When mirror
			// is unchecked, the labels are written from 5 down to 1.
			if (!MyProject.Forms.Form1.CB_Disp_BGS_Mirror.Checked)
			{
				// Label 5 gives its characters 2 to 5, labels 4, 3 and 2 give characters 2 to 4,
				// and label 1 gives characters 2 to 5, for 4 + 3 + 3 + 3 + 4 = 17 bytes. Labels 1
				// and 5 therefore need at least five characters and the others at least four, or
				// Strings.Asc throws on an empty string.
				Form1.DevMemImgWorking[26] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 2, 1)));
				Form1.DevMemImgWorking[27] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 3, 1)));
				Form1.DevMemImgWorking[28] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 4, 1)));
				Form1.DevMemImgWorking[29] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 5, 1)));
				Form1.DevMemImgWorking[30] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 2, 1)));
				Form1.DevMemImgWorking[31] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 3, 1)));
				Form1.DevMemImgWorking[32] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 4, 1)));
				Form1.DevMemImgWorking[33] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 2, 1)));
				Form1.DevMemImgWorking[34] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 3, 1)));
				Form1.DevMemImgWorking[35] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 4, 1)));
				Form1.DevMemImgWorking[36] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 2, 1)));
				Form1.DevMemImgWorking[37] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 3, 1)));
				Form1.DevMemImgWorking[38] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 4, 1)));
				Form1.DevMemImgWorking[39] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 2, 1)));
				Form1.DevMemImgWorking[40] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 3, 1)));
				Form1.DevMemImgWorking[41] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 4, 1)));
				Form1.DevMemImgWorking[42] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 5, 1)));
				// A leading "-" on a label sets one of bits 0 to 4 of byte 3 (1, 2, 4, 8, 16),
				// matched to that label's slot in the byte layout. The comparison is binary, so
				// only the exact minus character counts.
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 1));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 2));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 4));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 8));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 16));
				}
			}
			else
			{
				// With mirror checked, the same slots are filled in the reverse label order. Label
				// 1 now provides the first four-character group, and label 5 provides the last
				// one.
				Form1.DevMemImgWorking[26] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 2, 1)));
				Form1.DevMemImgWorking[27] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 3, 1)));
				Form1.DevMemImgWorking[28] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 4, 1)));
				Form1.DevMemImgWorking[29] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 5, 1)));
				Form1.DevMemImgWorking[30] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 2, 1)));
				Form1.DevMemImgWorking[31] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 3, 1)));
				Form1.DevMemImgWorking[32] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 4, 1)));
				Form1.DevMemImgWorking[33] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 2, 1)));
				Form1.DevMemImgWorking[34] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 3, 1)));
				Form1.DevMemImgWorking[35] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 4, 1)));
				Form1.DevMemImgWorking[36] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 2, 1)));
				Form1.DevMemImgWorking[37] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 3, 1)));
				Form1.DevMemImgWorking[38] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 4, 1)));
				Form1.DevMemImgWorking[39] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 2, 1)));
				Form1.DevMemImgWorking[40] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 3, 1)));
				Form1.DevMemImgWorking[41] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 4, 1)));
				Form1.DevMemImgWorking[42] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 5, 1)));
				// The sign bits follow the slot order here too, so bit 0 now comes from label 1
				// and bit 4 from label 5.
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_1.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 1));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_2.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 2));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_3.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 4));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_4.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 8));
				}
				if (Operators.CompareString(Strings.Mid(MyProject.Forms.Form1.Lab_Disp_BGS_BGST_5.Text, 1, 1), "-", false) == 0)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 16));
				}
			}
			// The calibration choice goes into bits 2 and 3 of byte 2 as 0, 4, 8 or 12. Bits 0 and
			// 1 of byte 2 are not set anywhere in this method.
			if (MyProject.Forms.Form1.RB_Disp_Cal_None.Checked)
			{
				Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 0));
			}
			else if (MyProject.Forms.Form1.RB_Disp_Cal_1.Checked)
			{
				Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 4));
			}
			else if (MyProject.Forms.Form1.RB_Disp_Cal_2.Checked)
			{
				Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 8));
			}
			else if (MyProject.Forms.Form1.RB_Disp_Cal_5.Checked)
			{
				Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 12));
			}
			else
			{
				Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 0));
			}
			// Rounding sets bit 5 of byte 3, alongside the sign bits set above.
			if (MyProject.Forms.Form1.CB_Disp_Rounding.Checked)
			{
				Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 32));
			}
			// The input type becomes one code in byte 61. AC choices use 0 to 10, DC choices use
			// 17 to 21, and frequency uses 32.
			if (MyProject.Forms.Form1.RB_AI_IS_AC_V.Checked)
			{
				Form1.DevMemImgWorking[61] = 0;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_C_CT.Checked)
			{
				Form1.DevMemImgWorking[61] = 1;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_C_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 2;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_AP_CT.Checked)
			{
				Form1.DevMemImgWorking[61] = 3;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_AP_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 4;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_RP_CT.Checked)
			{
				Form1.DevMemImgWorking[61] = 5;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_RP_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 6;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_ApP_CT.Checked)
			{
				Form1.DevMemImgWorking[61] = 7;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_ApP_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 8;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_Pf_CT.Checked)
			{
				Form1.DevMemImgWorking[61] = 9;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_AC_Pf_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 10;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_DC_V_D.Checked)
			{
				Form1.DevMemImgWorking[61] = 17;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_DC_C_Dir.Checked)
			{
				Form1.DevMemImgWorking[61] = 18;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_DC_C_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 19;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_DC_P_Dir.Checked)
			{
				Form1.DevMemImgWorking[61] = 20;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_DC_P_Shunt.Checked)
			{
				Form1.DevMemImgWorking[61] = 21;
			}
			else if (MyProject.Forms.Form1.RB_AI_IS_Freq.Checked)
			{
				Form1.DevMemImgWorking[61] = 32;
			}
			else
			{
				// When no input type is checked, the code is 0, the same as the first AC choice.
				Form1.DevMemImgWorking[61] = 0;
			}
			// Four ratio text boxes are converted and placed at offsets 484, 488, 492 and 496.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AI_IC_PCTCR.Text), 484, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AI_IC_SCTCR.Text), 488, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AI_IC_SVR.Text), 492, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AI_IC_SCR.Text), 496, false);
			// The analogue output options add bit 2 (enable) and bit 3 (0–20 mode) to byte 1.
			// Leaving 0–20 unchecked leaves bit 3 clear.
			if (MyProject.Forms.Form1.CB_AO_A_Enab.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 4));
			}
			if (MyProject.Forms.Form1.RB_AO_M_0to20.Checked)
			{
				Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 8));
			}
			// The output range end points for 4 and 20 are stored at offsets 52 and 56.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AO_R_4.Text), 52, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_AO_R_20.Text), 56, false);
			// Alarm 1's flags go into byte 4: enable 1, output 2, LED 4 or 8, and message 16.
			if (MyProject.Forms.Form1.CB_Alm_1_E_Enab.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 1));
			}
			if (MyProject.Forms.Form1.CB_Alm_1_A_OP_Enab.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 2));
			}
			// The LED bit only counts when the LED is enabled. The flash and steady options are
			// mutually exclusive: flash adds 8, and anything else adds 4.
			if (MyProject.Forms.Form1.CB_Alm_1_A_LED_Enab.Checked)
			{
				if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Flash.Checked)
				{
					Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 8));
				}
				else
				{
					Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 4));
				}
			}
			if (MyProject.Forms.Form1.CB_Alm_1_A_Mess_Enab.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 16));
			}
			// The comparison mode takes bits 5 and 6: outside adds 96 (both bits), between adds
			// 64, and below adds 32. If none of these is checked, both bits stay clear.
			if (MyProject.Forms.Form1.RB_Alm_1_T_C_Outside.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 96));
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_T_C_Between.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 64));
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_T_C_Below.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 32));
			}
			// Bit 7 of byte 4 marks the T_V_D threshold style, whose four limits are stored at
			// offsets 90 to 102.
			if (MyProject.Forms.Form1.RB_Alm_1_T_V_D.Checked)
			{
				Form1.DevMemImgWorking[4] = checked((byte)(Form1.DevMemImgWorking[4] + 128));
			}
			// The output-off choice is the only flag placed in byte 5, as bit 1.
			if (MyProject.Forms.Form1.RB_Alm_1_A_OP_Off.Checked)
			{
				Form1.DevMemImgWorking[5] = checked((byte)(Form1.DevMemImgWorking[5] + 2));
			}
			// Alarm 1's message is copied into bytes 64 to 67 and needs at least four characters.
			Form1.DevMemImgWorking[64] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_1_A_Mess_Text.Text, 1, 1)));
			Form1.DevMemImgWorking[65] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_1_A_Mess_Text.Text, 2, 1)));
			Form1.DevMemImgWorking[66] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_1_A_Mess_Text.Text, 3, 1)));
			Form1.DevMemImgWorking[67] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_1_A_Mess_Text.Text, 4, 1)));
			// Alarm 1's LED intensity goes into byte 69, its colour code into byte 68, and its
			// channel values into bytes 70 to 77.
			Form1.DevMemImgWorking[69] = checked((byte)MyProject.Forms.Form1.Track_Alm_1_A_LED_Intensity.Value);
			// The colour variables are reassigned in every branch, including the fallback. That
			// means no value carries over from the display LED block.
			if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Red.Checked)
			{
				Form1.DevMemImgWorking[68] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Green.Checked)
			{
				Form1.DevMemImgWorking[68] = 1;
				red = 0L;
				green = 100L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Blue.Checked)
			{
				Form1.DevMemImgWorking[68] = 2;
				red = 0L;
				green = 0L;
				blue = 100L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Yellow.Checked)
			{
				Form1.DevMemImgWorking[68] = 3;
				red = 75L;
				green = 25L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_A_LED_Orange.Checked)
			{
				Form1.DevMemImgWorking[68] = 4;
				red = 90L;
				green = 10L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_1_A_LED_White.Checked)
			{
				Form1.DevMemImgWorking[68] = 5;
				red = 0L;
				green = 0L;
				blue = 0L;
				white = 100L;
			}
			else
			{
				Form1.DevMemImgWorking[68] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			// This uses the same share × intensity × 6.5535 scaling and low-then-high split as the
			// display LED, with the same overflow limit.
			red = checked((long)Math.Round(6.5535 * red * (double)Form1.DevMemImgWorking[69]));
			Form1.DevMemImgWorking[70] = checked((byte)unchecked(red & 255L));
			Form1.DevMemImgWorking[71] = checked((byte)(red / 256L));
			green = checked((long)Math.Round(6.5535 * green * (double)Form1.DevMemImgWorking[69]));
			Form1.DevMemImgWorking[72] = checked((byte)unchecked(green & 255L));
			Form1.DevMemImgWorking[73] = checked((byte)(green / 256L));
			blue = checked((long)Math.Round(6.5535 * blue * (double)Form1.DevMemImgWorking[69]));
			Form1.DevMemImgWorking[74] = checked((byte)unchecked(blue & 255L));
			Form1.DevMemImgWorking[75] = checked((byte)(blue / 256L));
			white = checked((long)Math.Round(6.5535 * white * (double)Form1.DevMemImgWorking[69]));
			Form1.DevMemImgWorking[76] = checked((byte)unchecked(white & 255L));
			Form1.DevMemImgWorking[77] = checked((byte)(white / 256L));
			// The above and below thresholds are stored at 78 and 82, and the T_V_D limits at 90,
			// 94, 98 and 102.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_H_Above.Text), 78, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_H_Below.Text), 82, false);
			// The trackbar holds tenths, so the value is divided by 10: a position of 25 becomes
			// 2.5. The result passes through a string so that it goes through CDbl_Chk like the
			// text-box values.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(Conversions.ToString((double)MyProject.Forms.Form1.Track_Alm_1_T_V_H_Value.Value / 10.0)), 86, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_D_TopUpper.Text), 90, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_D_TopLower.Text), 94, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_D_BottomUpper.Text), 98, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_1_T_V_D_BottomLower.Text), 102, false);
			// Alarm 2 repeats alarm 1's layout. Its flags go into bytes 6 and 7, its message into
			// 112 to 115, its colour into 116, its intensity into 117, its channels into 118 to
			// 125, and its thresholds into 126 to 150.
			if (MyProject.Forms.Form1.CB_Alm_2_E_Enab.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 1));
			}
			if (MyProject.Forms.Form1.CB_Alm_2_A_OP_Enab.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 2));
			}
			if (MyProject.Forms.Form1.CB_Alm_2_A_LED_Enab.Checked)
			{
				if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Flash.Checked)
				{
					Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 8));
				}
				else
				{
					Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 4));
				}
			}
			if (MyProject.Forms.Form1.CB_Alm_2_A_Mess_Enab.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 16));
			}
			if (MyProject.Forms.Form1.RB_Alm_2_T_C_Outside.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 96));
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_T_C_Between.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 64));
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_T_C_Below.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 32));
			}
			if (MyProject.Forms.Form1.RB_Alm_2_T_V_D.Checked)
			{
				Form1.DevMemImgWorking[6] = checked((byte)(Form1.DevMemImgWorking[6] + 128));
			}
			if (MyProject.Forms.Form1.RB_Alm_2_A_OP_Off.Checked)
			{
				Form1.DevMemImgWorking[7] = checked((byte)(Form1.DevMemImgWorking[7] + 2));
			}
			// The message label needs at least four characters, or Strings.Asc throws.
			Form1.DevMemImgWorking[112] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_2_A_Mess_Text.Text, 1, 1)));
			Form1.DevMemImgWorking[113] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_2_A_Mess_Text.Text, 2, 1)));
			Form1.DevMemImgWorking[114] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_2_A_Mess_Text.Text, 3, 1)));
			Form1.DevMemImgWorking[115] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Alm_2_A_Mess_Text.Text, 4, 1)));
			// The intensity is stored raw and also scales the channel values below. A trackbar
			// value above 255 throws.
			Form1.DevMemImgWorking[117] = checked((byte)MyProject.Forms.Form1.Track_Alm_2_A_LED_Intensity.Value);
			if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Red.Checked)
			{
				Form1.DevMemImgWorking[116] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Green.Checked)
			{
				Form1.DevMemImgWorking[116] = 1;
				red = 0L;
				green = 100L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Blue.Checked)
			{
				Form1.DevMemImgWorking[116] = 2;
				red = 0L;
				green = 0L;
				blue = 100L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Yellow.Checked)
			{
				Form1.DevMemImgWorking[116] = 3;
				red = 75L;
				green = 25L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_A_LED_Orange.Checked)
			{
				Form1.DevMemImgWorking[116] = 4;
				red = 90L;
				green = 10L;
				blue = 0L;
				white = 0L;
			}
			else if (MyProject.Forms.Form1.RB_Alm_2_A_LED_White.Checked)
			{
				Form1.DevMemImgWorking[116] = 5;
				red = 0L;
				green = 0L;
				blue = 0L;
				white = 100L;
			}
			else
			{
				Form1.DevMemImgWorking[116] = 0;
				red = 100L;
				green = 0L;
				blue = 0L;
				white = 0L;
			}
			// This is the same scaling and 16-bit split as for the other LEDs. A product of 65536
			// or more throws on the high byte.
			red = checked((long)Math.Round(6.5535 * red * (double)Form1.DevMemImgWorking[117]));
			Form1.DevMemImgWorking[118] = checked((byte)unchecked(red & 255L));
			Form1.DevMemImgWorking[119] = checked((byte)(red / 256L));
			green = checked((long)Math.Round(6.5535 * green * (double)Form1.DevMemImgWorking[117]));
			Form1.DevMemImgWorking[120] = checked((byte)unchecked(green & 255L));
			Form1.DevMemImgWorking[121] = checked((byte)(green / 256L));
			blue = checked((long)Math.Round(6.5535 * blue * (double)Form1.DevMemImgWorking[117]));
			Form1.DevMemImgWorking[122] = checked((byte)unchecked(blue & 255L));
			Form1.DevMemImgWorking[123] = checked((byte)(blue / 256L));
			white = checked((long)Math.Round(6.5535 * white * (double)Form1.DevMemImgWorking[117]));
			Form1.DevMemImgWorking[124] = checked((byte)unchecked(white & 255L));
			Form1.DevMemImgWorking[125] = checked((byte)(white / 256L));
			// The offsets are 48 above alarm 1's matching offsets, from 78 to 126 through to 102
			// to 150.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_H_Above.Text), 126, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_H_Below.Text), 130, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(Conversions.ToString((double)MyProject.Forms.Form1.Track_Alm_2_T_V_H_Value.Value / 10.0)), 134, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_D_TopUpper.Text), 138, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_D_TopLower.Text), 142, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_D_BottomUpper.Text), 146, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Alm_2_T_V_D_BottomLower.Text), 150, false);
			// Each response speed group stores 0 to 3, from fast to very slow, in its own byte: 43
			// (B), 44 (D) and 45 (alarm). Later groups use 62 (DAC) and 63 (Modbus). Each falls
			// back to 0.
			if (MyProject.Forms.Form1.RB_Resp_B_Fast.Checked)
			{
				Form1.DevMemImgWorking[43] = 0;
			}
			else if (MyProject.Forms.Form1.RB_Resp_B_Medium.Checked)
			{
				Form1.DevMemImgWorking[43] = 1;
			}
			else if (MyProject.Forms.Form1.RB_Resp_B_Slow.Checked)
			{
				Form1.DevMemImgWorking[43] = 2;
			}
			else if (MyProject.Forms.Form1.RB_Resp_B_VSlow.Checked)
			{
				Form1.DevMemImgWorking[43] = 3;
			}
			else
			{
				Form1.DevMemImgWorking[43] = 0;
			}
			if (MyProject.Forms.Form1.RB_Resp_D_Fast.Checked)
			{
				Form1.DevMemImgWorking[44] = 0;
			}
			else if (MyProject.Forms.Form1.RB_Resp_D_Medium.Checked)
			{
				Form1.DevMemImgWorking[44] = 1;
			}
			else if (MyProject.Forms.Form1.RB_Resp_D_Slow.Checked)
			{
				Form1.DevMemImgWorking[44] = 2;
			}
			else if (MyProject.Forms.Form1.RB_Resp_D_Vslow.Checked)
			{
				Form1.DevMemImgWorking[44] = 3;
			}
			else
			{
				Form1.DevMemImgWorking[44] = 0;
			}
			if (MyProject.Forms.Form1.RB_Resp_Alm_Fast.Checked)
			{
				Form1.DevMemImgWorking[45] = 0;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Alm_Medium.Checked)
			{
				Form1.DevMemImgWorking[45] = 1;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Alm_Slow.Checked)
			{
				Form1.DevMemImgWorking[45] = 2;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Alm_VSlow.Checked)
			{
				Form1.DevMemImgWorking[45] = 3;
			}
			else
			{
				Form1.DevMemImgWorking[45] = 0;
			}
			// Byte 46 is 2^peak − 1, a mask of "peak" low bits. A peak of 3 gives 7 and a peak of
			// 8 gives 255. A peak of 9 would give 511 and throws.
			Form1.DevMemImgWorking[46] = checked((byte)Math.Round(Math.Pow(2.0, (double)MyProject.Forms.Form1.Track_Resp_Peak.Value) - 1.0));
			// A peak of 0 gives 2^0 − 1 = 0, which is raised to 1 so the byte is never zero.
			if (Form1.DevMemImgWorking[46] == 0)
			{
				Form1.DevMemImgWorking[46] = 1;
			}
			// The raw peak position is stored separately in byte 47.
			Form1.DevMemImgWorking[47] = checked((byte)MyProject.Forms.Form1.Track_Resp_Peak.Value);
			if (MyProject.Forms.Form1.RB_Resp_Dac_Fast.Checked)
			{
				Form1.DevMemImgWorking[62] = 0;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Dac_Medium.Checked)
			{
				Form1.DevMemImgWorking[62] = 1;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Dac_Slow.Checked)
			{
				Form1.DevMemImgWorking[62] = 2;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Dac_VSlow.Checked)
			{
				Form1.DevMemImgWorking[62] = 3;
			}
			else
			{
				Form1.DevMemImgWorking[62] = 0;
			}
			if (MyProject.Forms.Form1.RB_Resp_Mod_Fast.Checked)
			{
				Form1.DevMemImgWorking[63] = 0;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Mod_Medium.Checked)
			{
				Form1.DevMemImgWorking[63] = 1;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Mod_Slow.Checked)
			{
				Form1.DevMemImgWorking[63] = 2;
			}
			else if (MyProject.Forms.Form1.RB_Resp_Mod_VSlow.Checked)
			{
				Form1.DevMemImgWorking[63] = 3;
			}
			else
			{
				Form1.DevMemImgWorking[63] = 0;
			}
			// The scale choice fills bits 0 and 1 of byte 0: linear adds 2, and SO adds 1. Neither
			// button checked leaves both bits clear.
			if (MyProject.Forms.Form1.RB_Scale_Lin.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 2));
			}
			else if (MyProject.Forms.Form1.RB_Scale_SO.Checked)
			{
				Form1.DevMemImgWorking[0] = checked((byte)(Form1.DevMemImgWorking[0] + 1));
			}
			// The scale factor and offset are stored at 156 and 160.
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Scale_SO_Scale.Text), 156, false);
			Functions.Convert_Double_To_Array(Functions.CDbl_Chk(MyProject.Forms.Form1.TB_Scale_SO_Offset.Text), 160, false);
			// This index is reused by every loop below. Each loop sets its own starting value
			// before it runs.
			short index = 0;
			checked
			{
				// All 20 linearisation input points are written to offsets 164 to 240, whatever
				// number of points is selected.
				do
				{
					Functions.Convert_Double_To_Array(Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)index), null, "Text", new object[0], null, null, null))), 164 + 4 * index, false);
					index = (short)unchecked(index + 1);
				}
				while (index <= 19);
				index = 0;
				// The 20 output points are written to 244 to 320, so point i's input and output
				// sit 80 bytes apart.
				do
				{
					Functions.Convert_Double_To_Array(Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_Out_Ref((byte)index), null, "Text", new object[0], null, null, null))), 244 + 4 * index, false);
					index = (short)unchecked(index + 1);
				}
				while (index <= 19);
				// Segment 0 has no earlier point, so it gets a fixed slope of 1 at 324 and an
				// intercept of 0 at 404.
				Functions.Convert_Double_To_Array(1.0, 324, false);
				Functions.Convert_Double_To_Array(0.0, 404, false);
				// For each pair of neighbouring points, a slope is stored at 324 + 4i and an
				// intercept at 404 + 4i. Each point is then y = slope × x + intercept on that
				// segment.
				index = 1;
				do
				{
					// The difference between neighbouring inputs is computed first so that an
					// equal pair never reaches the division.
					double coefficient = Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)index), null, "Text", new object[0], null, null, null))) - Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)(index - 1)), null, "Text", new object[0], null, null, null)));
					if (coefficient != 0.0)
					{
						// The slope is (out[i] − out[i−1]) / (in[i] − in[i−1]). For inputs 10 and
						// 20 with outputs 50 and 70, it is 20 / 10 = 2.
						coefficient = (Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_Out_Ref((byte)index), null, "Text", new object[0], null, null, null))) - Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_Out_Ref((byte)(index - 1)), null, "Text", new object[0], null, null, null)))) / (Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)index), null, "Text", new object[0], null, null, null))) - Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)(index - 1)), null, "Text", new object[0], null, null, null))));
					}
					else
					{
						// Two equal inputs give a flat segment with slope 0. The intercept below
						// then becomes out[i−1].
						coefficient = 0.0;
					}
					Functions.Convert_Double_To_Array(coefficient, 324 + 4 * index, false);
					// The intercept is out[i−1] − slope × in[i−1], so the line passes through the
					// earlier point. Continuing the example, 50 − 2 × 10 = 30, and x = 20 gives 2
					// × 20 + 30 = 70.
					coefficient = Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_Out_Ref((byte)(index - 1)), null, "Text", new object[0], null, null, null))) - coefficient * Functions.CDbl_Chk(Conversions.ToString(NewLateBinding.LateGet(FormActions.Get_Lin_In_Ref((byte)(index - 1)), null, "Text", new object[0], null, null, null)));
					Functions.Convert_Double_To_Array(coefficient, 404 + 4 * index, false);
					index = (short)unchecked(index + 1);
				}
				while (index <= 19);
				// Byte 60 stores the point count minus one. A count of 0 would give −1, which the
				// checked cast rejects.
				Form1.DevMemImgWorking[60] = checked((byte)(MyProject.Forms.Form1.Track_Scale_NoDataPnts.Value - 1));
				// The Modbus enable option sets bit 4 of byte 2 and the DHCP option sets bit 5,
				// next to the calibration bits 2 and 3.
				if (MyProject.Forms.Form1.RB_Mod_En_Enable.Checked)
				{
					Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 16));
				}
				if (MyProject.Forms.Form1.RB_Mod_Tcp_DHCP_Enable.Checked)
				{
					Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 32));
				}
				// The static IP, subnet mask, gateway and two DNS addresses are stored as four
				// octets each in bytes 508 to 527. Conversion.Val reads only the leading number,
				// so non-numeric text becomes 0. Any octet above 255 throws.
				Form1.DevMemImgWorking[508] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_1.Text)));
				Form1.DevMemImgWorking[509] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_2.Text)));
				Form1.DevMemImgWorking[510] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_3.Text)));
				Form1.DevMemImgWorking[511] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_IP_4.Text)));
				Form1.DevMemImgWorking[512] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_1.Text)));
				Form1.DevMemImgWorking[513] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_2.Text)));
				Form1.DevMemImgWorking[514] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_3.Text)));
				Form1.DevMemImgWorking[515] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_SM_4.Text)));
				Form1.DevMemImgWorking[516] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_1.Text)));
				Form1.DevMemImgWorking[517] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_2.Text)));
				Form1.DevMemImgWorking[518] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_3.Text)));
				Form1.DevMemImgWorking[519] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_GW_4.Text)));
				Form1.DevMemImgWorking[520] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_1.Text)));
				Form1.DevMemImgWorking[521] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_2.Text)));
				Form1.DevMemImgWorking[522] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_3.Text)));
				Form1.DevMemImgWorking[523] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS1_4.Text)));
				Form1.DevMemImgWorking[524] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_1.Text)));
				Form1.DevMemImgWorking[525] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_2.Text)));
				Form1.DevMemImgWorking[526] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_3.Text)));
				Form1.DevMemImgWorking[527] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_DNS2_4.Text)));
				// The host name is padded with 16 spaces and then cut to 16 characters. Short
				// names are filled with spaces and long names are truncated, so Strings.Mid below
				// never returns an empty string.
				string paddedText = Strings.Mid(MyProject.Forms.Form1.TB_Mod_Tcp_Static_Host.Text + Strings.Space(16), 1, 16);
				index = 0;
				do
				{
					// The 16 characters go into bytes 576 to 591. This cast is inside the checked
					// block, so a character code above 255 throws.
					Form1.DevMemImgWorking[576 + index] = (byte)Strings.Asc(Strings.Mid(paddedText, index + 1, 1));
					index = (short)unchecked(index + 1);
				}
				while (index <= 15);
				// The IF text is padded the same way to 16 characters and stored in bytes 592 to
				// 607.
				paddedText = Strings.Mid(MyProject.Forms.Form1.TB_Mod_Tcp_Static_IF.Text + Strings.Space(16), 1, 16);
				index = 0;
				do
				{
					Form1.DevMemImgWorking[592 + index] = (byte)Strings.Asc(Strings.Mid(paddedText, index + 1, 1));
					index = (short)unchecked(index + 1);
				}
				while (index <= 15);
				// The Modbus address is turned into hex, left-padded with zeros and cut to its
				// last four digits. Those digits split into a low byte at 500 and a high byte at
				// 501. For 300, the hex is 12C, the four digits are 012C, and the bytes are 44
				// (2C) and 1. Values above FFFF lose their upper digits.
				paddedText = Strings.Right("0000" + Conversion.Hex(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_MB_Adr.Text)), 4);
				Form1.DevMemImgWorking[500] = checked((byte)Math.Round(Conversion.Val("&H" + Strings.Mid(paddedText, 3, 2))));
				Form1.DevMemImgWorking[501] = checked((byte)Math.Round(Conversion.Val("&H" + Strings.Mid(paddedText, 1, 2))));
				// The timeout is split the same way, with the low byte at 502 and the high byte at
				// 503.
				paddedText = Strings.Right("0000" + Conversion.Hex(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Tcp_Static_MB_Timeout.Text)), 4);
				Form1.DevMemImgWorking[502] = checked((byte)Math.Round(Conversion.Val("&H" + Strings.Mid(paddedText, 3, 2))));
				Form1.DevMemImgWorking[503] = checked((byte)Math.Round(Conversion.Val("&H" + Strings.Mid(paddedText, 1, 2))));
				// The RTU slave ID is stored as one byte, and values above 255 throw.
				Form1.DevMemImgWorking[560] = checked((byte)Math.Round(Conversion.Val(MyProject.Forms.Form1.TB_Mod_Rtu_SlaveID.Text)));
				// The baud rate and parity are stored as list positions, not as the values
				// themselves. An empty selection has index −1, which makes the checked cast throw.
				Form1.DevMemImgWorking[561] = checked((byte)MyProject.Forms.Form1.LB_Mod_Rtu_BaudRate.SelectedIndex);
				Form1.DevMemImgWorking[562] = checked((byte)MyProject.Forms.Form1.LB_Mod_Rtu_Parity.SelectedIndex);
				// The error message options fill the top two bits of bytes 1, 2 and 3: the maximum
				// option adds 64 and the minimum option adds 128. These are the last bits added to
				// those bytes.
				if (MyProject.Forms.Form1.CB_Err_Mess_DispMax.Checked)
				{
					Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 64));
				}
				if (MyProject.Forms.Form1.CB_Err_Mess_DispMin.Checked)
				{
					Form1.DevMemImgWorking[1] = checked((byte)(Form1.DevMemImgWorking[1] + 128));
				}
				if (MyProject.Forms.Form1.CB_Err_Mess_LinMax.Checked)
				{
					Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 64));
				}
				if (MyProject.Forms.Form1.CB_Err_Mess_LinMin.Checked)
				{
					Form1.DevMemImgWorking[2] = checked((byte)(Form1.DevMemImgWorking[2] + 128));
				}
				if (MyProject.Forms.Form1.CB_Err_Mess_BarMax.Checked)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 64));
				}
				if (MyProject.Forms.Form1.CB_Err_Mess_BarMin.Checked)
				{
					Form1.DevMemImgWorking[3] = checked((byte)(Form1.DevMemImgWorking[3] + 128));
				}
				// The six error message labels are copied four characters each into bytes 528 to
				// 551, in the order DispMax, DispMin, LinMax, LinMin, BarMax, BarMin. Each label
				// needs at least four characters.
				Form1.DevMemImgWorking[528] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMax.Text, 1, 1)));
				Form1.DevMemImgWorking[529] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMax.Text, 2, 1)));
				Form1.DevMemImgWorking[530] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMax.Text, 3, 1)));
				Form1.DevMemImgWorking[531] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMax.Text, 4, 1)));
				Form1.DevMemImgWorking[532] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMin.Text, 1, 1)));
				Form1.DevMemImgWorking[533] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMin.Text, 2, 1)));
				Form1.DevMemImgWorking[534] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMin.Text, 3, 1)));
				Form1.DevMemImgWorking[535] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_DispMin.Text, 4, 1)));
				Form1.DevMemImgWorking[536] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMax.Text, 1, 1)));
				Form1.DevMemImgWorking[537] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMax.Text, 2, 1)));
				Form1.DevMemImgWorking[538] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMax.Text, 3, 1)));
				Form1.DevMemImgWorking[539] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMax.Text, 4, 1)));
				Form1.DevMemImgWorking[540] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMin.Text, 1, 1)));
				Form1.DevMemImgWorking[541] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMin.Text, 2, 1)));
				Form1.DevMemImgWorking[542] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMin.Text, 3, 1)));
				Form1.DevMemImgWorking[543] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_LinMin.Text, 4, 1)));
				Form1.DevMemImgWorking[544] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMax.Text, 1, 1)));
				Form1.DevMemImgWorking[545] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMax.Text, 2, 1)));
				Form1.DevMemImgWorking[546] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMax.Text, 3, 1)));
				Form1.DevMemImgWorking[547] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMax.Text, 4, 1)));
				Form1.DevMemImgWorking[548] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMin.Text, 1, 1)));
				Form1.DevMemImgWorking[549] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMin.Text, 2, 1)));
				Form1.DevMemImgWorking[550] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMin.Text, 3, 1)));
				Form1.DevMemImgWorking[551] = checked((byte)Strings.Asc(Strings.Mid(MyProject.Forms.Form1.Lab_Err_Mess_BarMin.Text, 4, 1)));
			}
		}
	}
}
