/*
 * Starts the application by loading the SampleBrowser.isl style theme into StyleManager, then
 * enabling visual styles and running SampleForm. The theme stream is disposed before any form is
 * created.
 */
using System;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Samples;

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
            using (System.IO.Stream colorTheme = ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                // A null stream skips loading, and the app runs unstyled.
                if (colorTheme != null)
                {
                    StyleManager.Load(colorTheme);
                }
            }

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
