/*
 * Starts the application by loading an optional theme from resources into StyleManager. It then
 * turns on visual styles and runs the toolbar demo form as the main window.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;
using System.IO;

namespace ToolbarsManagerDemo
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            using (Stream theme = ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                // When no theme stream comes back, the app runs with default styling; the using
                // block disposes the stream once Load has read it.
                if (theme != null)
                    StyleManager.Load(theme);
            }
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new ToolbarsManagerDemo());
        }
    }
}
