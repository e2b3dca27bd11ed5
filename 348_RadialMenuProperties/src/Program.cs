/*
 * Loads an optional style theme from resources and applies it app-wide, then starts the Windows
 * Forms message loop with the sample form as the main window.
 */
using System;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.AppStyling;

namespace RadialMenuProperties
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            using (var theme = ResourceManager.GetTheme("SampleBrowser.isl"))
            {
                // If the theme resource is missing, loading is skipped and the app still starts
                // with the default look.
                if (theme != null)
                {
                    StyleManager.Load(theme);
                }
            }

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
