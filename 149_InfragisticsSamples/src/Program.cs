/*
 * Loads the application style library from the "SampleBrowser.isl" theme resource when one is
 * found, then enables visual styles and runs the sample form until it closes.
 */
using System;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Extension;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using System.Security;
using System.IO;

namespace Infragistics.Samples
{
    static class Program
    {
        #region Methods

        #region Main

        /// <summary>
        /// Application start point.
        /// </summary>
        [STAThread]
        static void Main()
        {
            
            #region Load Isle 
            Stream stream = ResourceManager.GetTheme("SampleBrowser.isl");
            // When no theme stream is returned, styling is skipped and the form runs with its
            // default look; the stream is disposed only after StyleManager.Load has read it.
            if (stream != null)
            { StyleManager.Load(stream); stream.Dispose(); }
            #endregion

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }

        #endregion
        #endregion    
    }
}
