using System;
using System.Windows.Forms;

namespace _022121_13_R01_04
{
    static class Program
    {
        /// <summary>
        /// Runs the Form1 default instance, the one Functions and FormActions reach as
        /// My.MyProject.Forms.Form1.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(My.MyProject.Forms.Form1);
        }
    }
}
