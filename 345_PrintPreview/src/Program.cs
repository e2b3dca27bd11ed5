/*
 * Turns on visual styles and GDI text rendering, then runs PrintPreview until it closes.
 */
using System;
using System.Windows.Forms;

namespace PrintPreview
{
	internal static class Program
	{
		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			// Must run before any window is created, or it throws.
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new PrintPreview());
		}
	}
}
