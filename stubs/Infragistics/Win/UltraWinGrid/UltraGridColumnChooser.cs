// Stand-in for the vendor control library (not its code): a list of the columns of a grid to show or hide.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridColumnChooser : System.Windows.Forms.UserControl, ISupportInitialize
	{
		public UltraGrid SourceGrid { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
