// Stand-in for the vendor control library (not its code): the arguments of a ClickCell event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ClickCellEventArgs : EventArgs
	{
		public ClickCellEventArgs(UltraGridCell cell)
		{
			this.Cell = cell;
		}

		public UltraGridCell Cell { get; private set; }
	}
}
