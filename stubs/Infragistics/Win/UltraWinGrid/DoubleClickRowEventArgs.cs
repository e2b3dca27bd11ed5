// Stand-in for the vendor control library (not its code): the arguments of a DoubleClickRow event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class DoubleClickRowEventArgs : EventArgs
	{
		public UltraGridRow Row { get; set; }
		public RowArea RowArea { get; set; }
	}
}
