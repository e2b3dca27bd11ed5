/*
 * Entry point: enables visual styles, then runs frmMain as the application's main form until it
 * closes.
 */
namespace XamSyntaxEditorStudio_WinForms
{
    using System;
    using System.Windows.Forms;

    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmMain());
        }
    }
}
