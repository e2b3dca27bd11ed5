/*
 * Starts the program with visual styles on, running Form1 until that window closes.
 */
using System;
using System.Windows.Forms;

namespace MultiSelect_Combos_CS
{
	internal static class Program
	{
		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			Application.Run(new Form1());
		}
	}
}
