// Stand-in for the vendor control library (not its code): the arguments of a Row event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowEventArgs : EventArgs
	{
		public UltraGridRow Row { get; set; }
	}
}
