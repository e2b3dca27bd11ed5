/*
 * Loads the application style library before the main form is created so the controls take on the
 * style, then runs frmMain on an STA thread.
 */
using System;
using System.Windows.Forms;
using Infragistics.StyleLibrary;
using Infragistics.Win.AppStyling;
using Infragistics.Win.AppStyling.Runtime;

namespace Infragistics.Win.Samples
{
	static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main()
		{
			GetStyleLibrary sl = new GetStyleLibrary();

			StyleManager.Load(sl.GetIsl());

            Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmMain());
		}
	}
}
