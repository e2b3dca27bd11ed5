/*
 * Applies an optional style theme read from a resource stream, then enables visual styles and runs
 * the sample form until it closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;
using System.IO;

namespace Infragistics.Samples
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            #region STANDARD MAIN FUNCTION CODE
            Stream theme = Extension.ResourceManager.GetTheme("SampleBrowser.isl");
            // A null stream means no theme resource was found, so the form runs with default
            // styling.
            if (theme != null)
            {
                StyleManager.Load(theme);
                theme.Dispose();
            }

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
            #endregion
        }

    }




}
