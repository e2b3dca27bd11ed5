using System;
using System.Windows.Forms;

namespace EmbeddableEditors
{
	internal static class Program
	{
		/// <summary>
		/// The main entry point of the grid form.
		/// </summary>
		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new EmbeddableEditors());
		}
	}
}
