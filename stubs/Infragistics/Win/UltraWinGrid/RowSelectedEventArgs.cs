// Stand-in for the vendor control library (not its code): the arguments of a RowSelected event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowSelectedEventArgs : EventArgs
	{
		public UltraGridRow Row { get; set; }
	}
}
