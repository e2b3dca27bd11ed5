/*
 * Applies an optional theme from a resource stream, then sets up Windows Forms rendering and runs
 * the sample form.
 */
using System;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.AppStyling;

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
			var stream = ResourceManager.GetTheme("SampleBrowser.isl");
			// A missing theme is skipped, so the form still opens with default styling.
			if (null != stream)
			{
				StyleManager.Load(stream);
				stream.Dispose();
			}

			Application.EnableVisualStyles();
			// This must run before any window is created, so it stays ahead of Run.
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new SampleForm());
		}
    }
}
