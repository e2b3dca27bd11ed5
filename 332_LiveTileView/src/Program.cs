/*
 * Starts the application by loading an optional theme into the style manager, setting Windows
 * Forms rendering defaults, then running SampleForm.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;

namespace LiveTileView
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            var themeStream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", null);
            // A null stream skips theming, so the form runs with default styling.
            if (themeStream != null)
            {
                StyleManager.Load(themeStream);
                themeStream.Dispose();
            }

            Application.EnableVisualStyles();
            // Windows Forms requires this before any window is created, so it precedes
            // Application.Run.
            Application.SetCompatibleTextRenderingDefault(false);

            Application.Run(new SampleForm());
        }
    }
}
