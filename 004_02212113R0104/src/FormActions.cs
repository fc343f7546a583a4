/*
 * Maps an index from 0 to 19 to one of the twenty numbered controls of a linearisation row on the
 * main form: its label, its input box or its output box. Each of the three methods stands in for a
 * control array, returning the field with the same number on My.MyProject.Forms.Form1 and null for
 * any other index. The result is typed object, so callers cast it, as Panel5_Paint does with
 * (Control), before reading Text. For an index past 19 that cast yields null, and reading Text
 * then throws.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace _022121_13_R01_04
{
    /// <summary>
    /// Holds no state; every call reads the field on My.MyProject.Forms.Form1 at that moment, so
    /// the controls returned belong to whichever Form1 instance that property gives.
    /// </summary>
    static class FormActions
    {
        // Some return Labels for Lin Scaling - forget control arrays - FFS!
        public static object Get_Lin_Lab_Ref(byte Index)
        {
            // The case number and the control suffix always match: index 7 returns Lin_Lab_7.
            switch (Index)
            {
                case 0:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_0;
                    }

                case 1:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_1;
                    }

                case 2:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_2;
                    }

                case 3:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_3;
                    }

                case 4:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_4;
                    }

                case 5:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_5;
                    }

                case 6:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_6;
                    }

                case 7:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_7;
                    }

                case 8:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_8;
                    }

                case 9:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_9;
                    }

                case 10:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_10;
                    }

                case 11:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_11;
                    }

                case 12:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_12;
                    }

                case 13:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_13;
                    }

                case 14:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_14;
                    }

                case 15:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_15;
                    }

                case 16:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_16;
                    }

                case 17:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_17;
                    }

                case 18:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_18;
                    }

                case 19:
                    {
                        return My.MyProject.Forms.Form1.Lin_Lab_19;
                    }

                // Indexes 20 to 255 land here, and the byte parameter rules out negative values.
                default:
                    {
                        return null;
                    }
            }
        }
        /// <summary>
        /// The input column of the table: Panel5_Paint reads each box's Text as the x value of a
        /// point and scans rows 0 to pointCount − 1 for the x range.
        /// </summary>
        public static object Get_Lin_In_Ref(byte Index)
        {
            // Same mapping as the labels: index 12 returns Lin_In_12.
            switch (Index)
            {
                case 0:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_0;
                    }

                case 1:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_1;
                    }

                case 2:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_2;
                    }

                case 3:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_3;
                    }

                case 4:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_4;
                    }

                case 5:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_5;
                    }

                case 6:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_6;
                    }

                case 7:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_7;
                    }

                case 8:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_8;
                    }

                case 9:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_9;
                    }

                case 10:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_10;
                    }

                case 11:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_11;
                    }

                case 12:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_12;
                    }

                case 13:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_13;
                    }

                case 14:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_14;
                    }

                case 15:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_15;
                    }

                case 16:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_16;
                    }

                case 17:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_17;
                    }

                case 18:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_18;
                    }

                case 19:
                    {
                        return My.MyProject.Forms.Form1.Lin_In_19;
                    }

                // A null from here would reach Panel5_Paint only if the point-count slider allowed
                // more than twenty rows.
                default:
                    {
                        return null;
                    }
            }
        }
        /// <summary>
        /// The output column, read by Panel5_Paint as the y value of each point; rows must line up
        /// with Get_Lin_In_Ref so that index i gives both coordinates of the same point.
        /// </summary>
        public static object Get_Lin_Out_Ref(byte Index)
        {
            // Index n returns Lin_Out_n, from 0 to 19.
            switch (Index)
            {
                case 0:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_0;
                    }

                case 1:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_1;
                    }

                case 2:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_2;
                    }

                case 3:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_3;
                    }

                case 4:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_4;
                    }

                case 5:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_5;
                    }

                case 6:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_6;
                    }

                case 7:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_7;
                    }

                case 8:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_8;
                    }

                case 9:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_9;
                    }

                case 10:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_10;
                    }

                case 11:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_11;
                    }

                case 12:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_12;
                    }

                case 13:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_13;
                    }

                case 14:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_14;
                    }

                case 15:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_15;
                    }

                case 16:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_16;
                    }

                case 17:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_17;
                    }

                case 18:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_18;
                    }

                case 19:
                    {
                        return My.MyProject.Forms.Form1.Lin_Out_19;
                    }

                // Out-of-range indexes return null here as in the other two methods, so all three
                // fail the same way on a bad index.
                default:
                    {
                        return null;
                    }
            }
        }


    }
}
