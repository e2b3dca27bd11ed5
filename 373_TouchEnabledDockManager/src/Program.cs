/*
 * Loads an optional style theme from embedded resources, then runs the main form on an STA thread.
 */
#region using directive

using System;
using System.IO;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.AppStyling;

#endregion

namespace TouchEnabledDockManager
{
    internal static class Program
    {
        #region Main

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        
        [STAThread]
        private static void Main()
        {
            using (Stream themeStream = ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                // A null stream leaves the default styling in place instead of failing.
                if (themeStream != null)
                {
                    StyleManager.Load(themeStream);
                }
            }
            Application.EnableVisualStyles();
            // This must run before any window is created, which is why it comes before
            // Application.Run.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());

        }
        #endregion //Main
    }
}
