/*
 * Enables visual styles, then runs CustomerForm's message loop on an STA thread until it closes.
 */
using System;
using System.Windows.Forms;

namespace faceOut
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new CustomerForm());
        }
    }
}
