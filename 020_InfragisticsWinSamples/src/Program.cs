/*
 * Entry point: loads a style library into StyleManager, turns on visual styles and the default
 * text rendering, then runs frmMain until it closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.StyleLibrary;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.Samples
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            GetStyleLibrary rm = new GetStyleLibrary();
            StyleManager.Load(rm.GetIsl());
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmMain());
        }
    }
}
