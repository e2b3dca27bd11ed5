/*
 * Starts the app: loads a style library into StyleManager when a theme stream is found, then
 * enables visual styles and runs a SampleForm until it closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;

namespace ActivityIndicatorDemo
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            #region StyleLibrary

            System.IO.Stream stream = ResourceManager.GetTheme("SampleBrowser.isl");            
            // A null stream skips styling, and the form opens with its default look.
            if (stream != null)
            {
                StyleManager.Load(stream);
                stream.Dispose();
            }

            #endregion StyleLibrary

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
