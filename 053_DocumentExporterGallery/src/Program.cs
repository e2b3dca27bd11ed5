/*
 * Starts the Windows Forms application: it turns on visual styles, then runs the Main form's
 * message loop on the STA thread until that form closes.
 */
global using DocumentExporterGallery.Infragistics.Guidance.Documents;
global using IRotator = Infragistics.Documents.Reports.Report.Rotator.IRotator;

namespace Infragistics.Guidance.Documents
{
    using System;
    using System.Windows.Forms;

    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            // This must run before any window is created; otherwise it throws
            // InvalidOperationException.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Main());
        }
    }
}
