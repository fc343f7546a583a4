using System;

namespace _022121_13_R01_04.My
{
    /// <summary>
    /// The default form instance Visual Basic's My.Forms gives: one Form1 per thread, made anew
    /// when none exists or the last one was disposed.
    /// </summary>
    internal static class MyProject
    {
        internal static class Forms
        {
            [ThreadStatic]
            private static Form1 m_Form1;

            public static Form1 Form1
            {
                get
                {
                    if (m_Form1 == null || m_Form1.IsDisposed)
                        m_Form1 = new Form1();
                    return m_Form1;
                }
            }
        }
    }
}
