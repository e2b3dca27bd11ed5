/*
 * Loads a style library into the styling manager before any form exists, so styling is in place
 * when the main form is created, then enables visual styles and runs that form.
 */
using System;
using System.Windows.Forms;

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
            StyleLibrary.GetStyleLibrary getStyleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load( getStyleLibrary.GetIsl() );
            
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault( false );
            Application.Run( new frmMain() );
        }
    }
}
