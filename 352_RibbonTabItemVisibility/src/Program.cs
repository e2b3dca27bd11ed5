namespace RibbonTabItemVisibility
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
            // NOTE: ISL handling for Sample Browser/Explorer support.
            //
            //  - Do not remove this section of code if you want samples to properly display
            //    in Sample Explorer as ISL is required with its lookless controls.
            #region Infragistics - ISL Handling
            //
            using (Stream isl = ResourceManager.GetTheme("SampleBrowser.isl", null)) { if (isl != null) { StyleManager.Load(isl); } }
            #endregion

            Application.EnableVisualStyles();
            // Must come before any control is created; once one exists this call throws.
            Application.SetCompatibleTextRenderingDefault(false);
            // Blocks until the window closes, and closing it ends the application.
            Application.Run(new RibbonTabItemVisibility());
        }
    }
}
