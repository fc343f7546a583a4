/*
 * Maps a numeric index to one control in each of three numbered control groups on Form1:
 * Lin_Lab_n, Lin_In_n and Lin_Out_n. Callers can then address the controls in a loop instead of by
 * name. All three lookups take a byte, accept only 0 to 19, and return null for any other value
 * from 20 to 255. The same index in each lookup picks the control with the same suffix, so one
 * index reaches a matching label, input and output control. The controls come from the form
 * instance held by My.MyProject.Forms.Form1, not from a form passed in.
 */
using System;
using Microsoft.VisualBasic;

namespace _022121_13_R01_08
{
    /// <summary>
    /// Static and stateless: each call reads the form's current controls and caches nothing between
    /// calls.
    /// </summary>
    internal static class FormActions
    {
        /// <summary>
        /// Returns the Lin_Lab control whose suffix equals Index, typed as object, so callers must
        /// cast before using its members. For example, Index 7 gives Lin_Lab_7, and Index 20 gives
        /// null.
        /// </summary>
        public static object Get_Lin_Lab_Ref(byte Index)
        {
            object result;
            // Each case maps one index to one control; the twenty cases run in order from 0 to 19
            // with no gaps.
            switch (Index)
            {
                case 0:
                    // Reads the control from the shared Form1 instance, so any caller gets the
                    // same object.
                    result=My.MyProject.Forms.Form1.Lin_Lab_0;
                    break;

                case 1:
                    result=My.MyProject.Forms.Form1.Lin_Lab_1;
                    break;

                case 2:
                    result=My.MyProject.Forms.Form1.Lin_Lab_2;
                    break;

                case 3:
                    result=My.MyProject.Forms.Form1.Lin_Lab_3;
                    break;

                case 4:
                    result=My.MyProject.Forms.Form1.Lin_Lab_4;
                    break;

                case 5:
                    result=My.MyProject.Forms.Form1.Lin_Lab_5;
                    break;

                case 6:
                    result=My.MyProject.Forms.Form1.Lin_Lab_6;
                    break;

                case 7:
                    result=My.MyProject.Forms.Form1.Lin_Lab_7;
                    break;

                case 8:
                    result=My.MyProject.Forms.Form1.Lin_Lab_8;
                    break;

                case 9:
                    result=My.MyProject.Forms.Form1.Lin_Lab_9;
                    break;

                case 10:
                    result=My.MyProject.Forms.Form1.Lin_Lab_10;
                    break;

                case 11:
                    result=My.MyProject.Forms.Form1.Lin_Lab_11;
                    break;

                case 12:
                    result=My.MyProject.Forms.Form1.Lin_Lab_12;
                    break;

                case 13:
                    result=My.MyProject.Forms.Form1.Lin_Lab_13;
                    break;

                case 14:
                    result=My.MyProject.Forms.Form1.Lin_Lab_14;
                    break;

                case 15:
                    result=My.MyProject.Forms.Form1.Lin_Lab_15;
                    break;

                case 16:
                    result=My.MyProject.Forms.Form1.Lin_Lab_16;
                    break;

                case 17:
                    result=My.MyProject.Forms.Form1.Lin_Lab_17;
                    break;

                case 18:
                    result=My.MyProject.Forms.Form1.Lin_Lab_18;
                    break;

                case 19:
                    result=My.MyProject.Forms.Form1.Lin_Lab_19;
                    break;

                default:
                    // Indexes above 19 fall through to null; callers that cast or dereference the
                    // result without a check will fail here.
                    result=null;
                    break;
            }

            return result;
        }

        /// <summary>
        /// Returns the Lin_In control for Index, such as Lin_In_0 for 0, or null outside 0 to 19.
        /// On Form1 the presets write Lin_In_0 and Lin_In_1 directly by name, and those are the
        /// same controls returned for indexes 0 and 1.
        /// </summary>
        public static object Get_Lin_In_Ref(byte Index)
        {
            object result;
            // The case layout matches Get_Lin_Lab_Ref one for one, so one index value gives
            // matching controls from both methods.
            switch (Index)
            {
                case 0:
                    result=My.MyProject.Forms.Form1.Lin_In_0;
                    break;

                case 1:
                    result=My.MyProject.Forms.Form1.Lin_In_1;
                    break;

                case 2:
                    result=My.MyProject.Forms.Form1.Lin_In_2;
                    break;

                case 3:
                    result=My.MyProject.Forms.Form1.Lin_In_3;
                    break;

                case 4:
                    result=My.MyProject.Forms.Form1.Lin_In_4;
                    break;

                case 5:
                    result=My.MyProject.Forms.Form1.Lin_In_5;
                    break;

                case 6:
                    result=My.MyProject.Forms.Form1.Lin_In_6;
                    break;

                case 7:
                    result=My.MyProject.Forms.Form1.Lin_In_7;
                    break;

                case 8:
                    result=My.MyProject.Forms.Form1.Lin_In_8;
                    break;

                case 9:
                    result=My.MyProject.Forms.Form1.Lin_In_9;
                    break;

                case 10:
                    result=My.MyProject.Forms.Form1.Lin_In_10;
                    break;

                case 11:
                    result=My.MyProject.Forms.Form1.Lin_In_11;
                    break;

                case 12:
                    result=My.MyProject.Forms.Form1.Lin_In_12;
                    break;

                case 13:
                    result=My.MyProject.Forms.Form1.Lin_In_13;
                    break;

                case 14:
                    result=My.MyProject.Forms.Form1.Lin_In_14;
                    break;

                case 15:
                    result=My.MyProject.Forms.Form1.Lin_In_15;
                    break;

                case 16:
                    result=My.MyProject.Forms.Form1.Lin_In_16;
                    break;

                case 17:
                    result=My.MyProject.Forms.Form1.Lin_In_17;
                    break;

                case 18:
                    result=My.MyProject.Forms.Form1.Lin_In_18;
                    break;

                case 19:
                    result=My.MyProject.Forms.Form1.Lin_In_19;
                    break;

                default:
                    // Null marks an index outside the twenty Lin_In controls; a byte can never be
                    // negative, so only 20 to 255 reach this branch.
                    result=null;
                    break;
            }

            return result;
        }

        /// <summary>
        /// Returns the Lin_Out control for Index, or null outside 0 to 19. For example, Index 1
        /// gives Lin_Out_1, the box the Form1 presets fill from TextBox2.
        /// </summary>
        public static object Get_Lin_Out_Ref(byte Index)
        {
            object result;
            // The cases follow the same 0 to 19 layout as the other two lookups, so a loop over
            // 0..19 can call all three methods with one counter.
            switch (Index)
            {
                case 0:
                    result=My.MyProject.Forms.Form1.Lin_Out_0;
                    break;

                case 1:
                    result=My.MyProject.Forms.Form1.Lin_Out_1;
                    break;

                case 2:
                    result=My.MyProject.Forms.Form1.Lin_Out_2;
                    break;

                case 3:
                    result=My.MyProject.Forms.Form1.Lin_Out_3;
                    break;

                case 4:
                    result=My.MyProject.Forms.Form1.Lin_Out_4;
                    break;

                case 5:
                    result=My.MyProject.Forms.Form1.Lin_Out_5;
                    break;

                case 6:
                    result=My.MyProject.Forms.Form1.Lin_Out_6;
                    break;

                case 7:
                    result=My.MyProject.Forms.Form1.Lin_Out_7;
                    break;

                case 8:
                    result=My.MyProject.Forms.Form1.Lin_Out_8;
                    break;

                case 9:
                    result=My.MyProject.Forms.Form1.Lin_Out_9;
                    break;

                case 10:
                    result=My.MyProject.Forms.Form1.Lin_Out_10;
                    break;

                case 11:
                    result=My.MyProject.Forms.Form1.Lin_Out_11;
                    break;

                case 12:
                    result=My.MyProject.Forms.Form1.Lin_Out_12;
                    break;

                case 13:
                    result=My.MyProject.Forms.Form1.Lin_Out_13;
                    break;

                case 14:
                    result=My.MyProject.Forms.Form1.Lin_Out_14;
                    break;

                case 15:
                    result=My.MyProject.Forms.Form1.Lin_Out_15;
                    break;

                case 16:
                    result=My.MyProject.Forms.Form1.Lin_Out_16;
                    break;

                case 17:
                    result=My.MyProject.Forms.Form1.Lin_Out_17;
                    break;

                case 18:
                    result=My.MyProject.Forms.Form1.Lin_Out_18;
                    break;

                case 19:
                    result=My.MyProject.Forms.Form1.Lin_Out_19;
                    break;

                default:
                    // As in the other two lookups, an index from 20 to 255 yields null rather than
                    // throwing.
                    result=null;
                    break;
            }

            // The result is the control object itself, taken from the shared form, so changing its
            // Text changes what Form1 shows.
            return result;
        }
    }
}
