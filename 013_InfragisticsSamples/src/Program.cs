/*
 * Starts the sample app: it applies a style library from resources when one is found, then turns
 * on visual styles and runs the sample form until it closes.
 */
using System;
using System.Windows.Forms;
using System.IO;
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
			using (Stream themeFile = ResourceManager.GetTheme("SampleBrowser.isl", null))
			{
				// When no theme resource is found, the app still starts, with default styling.
				if (themeFile != null) StyleManager.Load(themeFile);
			}
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new SamplesForm());
		}
	}
}
