/*
 * Loads an embedded app-styling theme if one is returned, then sets up Windows Forms rendering and
 * runs the sample form.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.AppStyling;

namespace RadialMenuDemo
{
    static class Program
    {
        // The main entry point for the application.
        [STAThread]
        private static void Main()
        {
            var stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", null);

            // When no theme stream comes back, the style load is skipped and the form still runs
            // without it.
            if (stream != null)
            {
                StyleManager.Load(stream);
                stream.Dispose();
            }

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
