/*
 * Starts the app by loading an application-styling theme from a resource when one is found, then
 * enabling visual styles and running the sample form's message loop.
 */
namespace TouchEnabledToolbarsManager
{
    using System;
    using System.Windows.Forms;
    using Infragistics.Shared;
    using Infragistics.Win.AppStyling;
    using Infragistics.Extension;

	internal static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main()
		{
			
			using (System.IO.Stream theme = ResourceManager.GetTheme("SampleBrowser.isl"))
			{
				// No theme is loaded when the stream is null.
				if (theme != null)
				{
				StyleManager.Load(theme);
				}
			}
			
			Application.EnableVisualStyles();
			// This must run before any window is created, or WinForms throws.
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new SampleForm());
		}
	}
}
