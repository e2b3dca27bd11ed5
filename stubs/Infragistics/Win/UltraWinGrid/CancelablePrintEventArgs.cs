// Stand-in for the vendor control library (not its code): the arguments of a CancelablePrint event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class CancelablePrintEventArgs : CancelEventArgs
	{
		public LogicalPageLayoutInfo DefaultLogicalPageLayoutInfo { get; set; }
		public System.Drawing.Printing.PrintDocument PrintDocument { get; set; }
	}
}
