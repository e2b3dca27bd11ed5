using System;
using System.Windows.Forms;

namespace Infragistics.Samples
{
	internal static class ValueOverlayProgram
	{
		/// <summary>
		/// The main entry point for the value overlay sample (the part's other form, SamplesForm).
		/// </summary>
		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new SamplesForm());
		}
	}
}
