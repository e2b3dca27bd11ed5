namespace Appointments
{
    using System;
    using System.Windows.Forms;
    using System.IO;
    using Infragistics.Extension;
    using Infragistics.Win.AppStyling;

    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            //Apply a custom theme during your app start-up
            using (Stream theme = ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                // The theme resource may be absent, so it is loaded only when found, and before
                // SampleForm is created.
                if (theme != null)
                    StyleManager.Load(theme);
            }
            Application.EnableVisualStyles();
            // This must run before any window is created, or WinForms throws
            // InvalidOperationException.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
