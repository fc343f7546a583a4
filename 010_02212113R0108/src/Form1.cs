/*
 * Click handlers load four fixed presets into the form, and a radio-button handler keeps the
 * TextDef caption in step with the selected radio button. Each preset sets controls in the same
 * order: it checks a radio button, selects the tab at index 4, sets TrackBar10 to 2 and calls
 * Functions.UpdateScrollBar10Values. It then writes the Lin_In_0/Lin_In_1 and Lin_Out_0/Lin_Out_1
 * boxes.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace _022121_13_R01_08
{
    public partial class Form1 : Form
    {
        private void Preset1_Click(object sender, EventArgs e)
        {
            // Presets 1 and 2 check RadioButton14 and use an input span of 10 (0..10 or -10..10).
            RadioButton14.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            // TrackBar10.Value is assigned first, so this call runs after the new value of 2 is in
            // place.
            Functions.UpdateScrollBar10Values();
            Lin_In_0.Text = Convert.ToString(0);
            Lin_In_1.Text = Convert.ToString(10);
            Lin_Out_0.Text = Convert.ToString(0);
            // Copies whatever TextBox2 holds at click time; later edits to TextBox2 are not
            // carried over.
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void Preset2_Click(object sender, EventArgs e)
        {
            RadioButton14.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            Lin_In_0.Text = Convert.ToString(-10);
            Lin_In_1.Text = Convert.ToString(10);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void Preset3_Click(object sender, EventArgs e)
        {
            // Presets 3 and 4 check RadioButton13 and use an input span of 200 (0..200 or
            // -200..200).
            RadioButton13.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            Lin_In_0.Text = Convert.ToString(0);
            Lin_In_1.Text = Convert.ToString(200);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void Preset4_Click(object sender, EventArgs e)
        {
            RadioButton13.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            Lin_In_0.Text = Convert.ToString(-200);
            Lin_In_1.Text = Convert.ToString(200);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void RadioButton14_CheckedChanged(object sender, EventArgs e)
        {
            // RTrim drops trailing spaces before a case-sensitive compare (false = binary), so "I
            // %  " still matches but "i  %" does not. Any other caption text is left unchanged.
            if (RadioButton14.Checked && Operators.CompareString(Strings.RTrim(TextDef.Text), "I  %", false) == 0)
            {
                TextDef.Text = "V  %";
            }

            // The second test runs after the first may have changed TextDef, but the two checked
            // states are tested separately, so at most one rewrite applies per call.
            if (RadioButton13.Checked && Operators.CompareString(Strings.RTrim(TextDef.Text), "V  %", false) == 0)
            {
                TextDef.Text = "I  %";
            }
        }

        private void Label16_Click(object sender, EventArgs e)
        {
        }

        private void TextBox6_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label18_Click(object sender, EventArgs e)
        {
        }

        private void CheckBox11_CheckedChanged(object sender, EventArgs e)
        {
        }
    }
}
