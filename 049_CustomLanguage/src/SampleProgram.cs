/*
 * Starts the sample: turns on visual styles, then runs the CustomLanguage form until it closes.
 */
using System;
using System.Windows.Forms;

namespace CustomLanguage
{
	internal static class SampleProgram
	{
		[STAThread]
		static void Main()
		{
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new CustomLanguage());
		}
	}
}
