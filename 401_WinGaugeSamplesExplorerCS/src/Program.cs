/*
 * Starts the application by running the SamplesExplorerMain form on an STA thread.
 */
using System;
using System.Windows.Forms;

namespace WinGaugeSamplesExplorerCS
{
	public class Program
	{
		private Program()
		{
		}

		[STAThread]
		private static void Main()
		{
			Application.Run(new SamplesExplorerMain());
		}
	}
}
