using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace _022121_13_R01_08
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Draws the in/out table as a polyline scaled to fill Panel5. The scan of minimum and
        /// maximum covers the first TrackBar10.Value rows, so the slider has to hold the current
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
                // Row 0 seeds both the minimum and the maximum, so the loop below starts at 1.
                double maxIn = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref(0)).Text);
                double minIn = maxIn;
                double maxOut = Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref(0)).Text);
                double minOut = maxOut;
                pointCount = Convert.ToInt16(TrackBar10.Value);
                short lastIndex = Convert.ToInt16(pointCount - 1);
                i = 1;
                // Inside this block an overflow in arithmetic or a narrowing cast throws, but the
                // loop counters step in an unchecked context.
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

                    // When every output is the same the scale would divide by zero, so a flat line
                    // across the middle is drawn instead. The same guard is not applied to the
                    // inputs.
                    if (maxOut == minOut)
                    {
                        e.Graphics.DrawLine(Pens.Black, 0, unchecked(Panel5.Height / 2), Panel5.Width, unchecked(Panel5.Height / 2));
                    }
                    else
                    {
                        // With n rows there are n - 1 segments, and segment i joins row i to row i
                        // + 1.
                        lastSegment = Convert.ToInt16(pointCount - 2);
                        i = 0;
                        while (i <= lastSegment)
                        {
                            // Each point is mapped linearly onto 0 to Width - 1. For example, with
                            // inputs from -10 to 10 on a panel 201 pixels wide, an input of 0
                            // gives (0 + 10) / 20 * 200 = 100.
                            x1 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)i)).Text) - minIn) / (maxIn - minIn) * (Panel5.Width - 1)));
                            y1 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)i)).Text) - minOut) / (maxOut - minOut) * (Panel5.Height - 1)));
                            x2 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_In_Ref((byte)(i + 1))).Text) - minIn) / (maxIn - minIn) * (Panel5.Width - 1)));
                            short y2 = Convert.ToInt16(Math.Round((Functions.CDbl_Chk(((Control)FormActions.Get_Lin_Out_Ref((byte)(i + 1))).Text) - minOut) / (maxOut - minOut) * (Panel5.Height - 1)));
                            // The y axis is flipped so that larger outputs sit higher. The "- 1"
                            // and "- 2" offsets shift the line one pixel left and up from the raw
                            // scaled values.
                            e.Graphics.DrawLine(Pens.Black, x1 - 1, Panel5.Height - 2 - y1, x2 - 1, Panel5.Height - 2 - y2);
                            i = (short)unchecked(i + 1);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Each preset picks the signal type, opens tab index 4, cuts the table to two rows, and
        /// fills in a straight line whose end output is taken from TextBox2.
        /// UpdateScrollBar10Values runs before the text boxes are filled.
        /// </summary>
        private void Preset1_Click(object sender, EventArgs e)
        {
            RadioButton14.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            // This preset maps 0 to 10 onto 0 to the value in TextBox2.
            Lin_In_0.Text = Convert.ToString(0);
            Lin_In_1.Text = Convert.ToString(10);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void Preset2_Click(object sender, EventArgs e)
        {
            RadioButton14.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            // This preset maps -10 to 10 onto the same output range.
            Lin_In_0.Text = Convert.ToString(-10);
            Lin_In_1.Text = Convert.ToString(10);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        private void Preset3_Click(object sender, EventArgs e)
        {
            RadioButton13.Checked = true;
            TabControl1.SelectTab(4);
            TrackBar10.Value = 2;
            Functions.UpdateScrollBar10Values();
            // This preset is the RadioButton13 counterpart to Preset1, with an input span of 0 to
            // 200.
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
            // This preset is the symmetric form of Preset3, with inputs from -200 to 200.
            Lin_In_0.Text = Convert.ToString(-200);
            Lin_In_1.Text = Convert.ToString(200);
            Lin_Out_0.Text = Convert.ToString(0);
            Lin_Out_1.Text = TextBox2.Text;
        }

        /// <summary>
        /// Swaps the label between "V  %" and "I  %" to match the selected button. Only those two
        /// exact values are replaced, so a label the user has edited is kept. The trailing spaces
        /// are trimmed before the comparison.
        /// </summary>
        private void RadioButton14_CheckedChanged(object sender, EventArgs e)
        {
            // The comparison is ordinal, because the third argument false makes it case-sensitive.
            if (RadioButton14.Checked && Operators.CompareString(Strings.RTrim(TextDef.Text), "I  %", false) == 0)
            {
                TextDef.Text = "V  %";
            }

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
