/*
 * Loads an application style library into the Infragistics StyleManager, then turns on visual
 * styles and runs frmMain on a single-threaded apartment thread until that form closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.StyleLibrary;
using Infragistics.Win.UltraWinSchedule.Samples.Properties;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    internal static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        private static void Main()
        {
            GetStyleLibrary lib = new GetStyleLibrary();
            StyleManager.Load(lib.GetIsl());

            Application.EnableVisualStyles();
            // This setting must be made before any window is created, so it has to come before
            // Application.Run.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmMain());
        }
    }
}
