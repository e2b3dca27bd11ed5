/*
 * Loads the optional theme stream into the style manager, sets visual-style and text-rendering
 * defaults, then runs the samples form until it closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;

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
            System.IO.Stream stream = ResourceManager.GetTheme("SampleBrowser.isl", null);
            if (stream != null)
            {
                StyleManager.Load(stream);
                stream.Dispose();
            }

            Application.EnableVisualStyles();
            // This must run before any window is created, so it stays ahead of the form
            // constructor.
            Application.SetCompatibleTextRenderingDefault(false);
            
            Application.Run(new SamplesForm());
        }
    }

    
}
