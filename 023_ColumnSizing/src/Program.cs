/*
 * Loads the embedded SampleBrowser theme into StyleManager when the resource lookup returns a
 * stream, then disposes that stream, enables visual styles and runs the ColumnSizing form.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;
using Infragistics.Extension;

namespace ColumnSizing
{
	internal static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		private static void Main()
		{
			// App Styling
			using (Stream theme = ResourceManager.GetTheme("SampleBrowser.isl"))
			{

				if (null != theme)
				{
					StyleManager.Load(theme);
				}
			}

            Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new ColumnSizing());
		}
	}
}
