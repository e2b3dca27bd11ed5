// Stand-in for the vendor control library (not its code): the arguments of a DoubleClickCell event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class DoubleClickCellEventArgs : EventArgs
	{
		public UltraGridCell Cell { get; set; }
	}
}
