using System;
using System.Windows.Forms;
using System.IO;
using Infragistics.Extension;
using Infragistics.Win.AppStyling;

namespace TouchEnabledScheduleControls
{
    /// <summary>
    /// Entry point: loads any bundled theme before the main window is created, so the first painted
    /// controls already use it.
    /// </summary>
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // Load the theme file that is bundled with the sample, if there is one.
            using (Stream themeStream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                // GetTheme returns null when no theme is bundled; the sample then runs with default
                // styling instead of failing.
                if (themeStream != null)
                {
                    // Loading the style library before Application.Run means controls built in the
                    // form constructor pick up the theme when first shown.
                    StyleManager.Load(themeStream);
                }
            }

            // Both calls must come before any window is created; SetCompatibleTextRenderingDefault
            // throws once a control has been created.
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            // Blocks on the message loop until the main form closes; the [STAThread] attribute is
            // needed for the controls and clipboard use.
            Application.Run(new TouchEnabledScheduleControls());
        }
    }
}
