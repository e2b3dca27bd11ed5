// Stand-in for the vendor control library (not its code): data for the grid's AfterAutoSizeColumn event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterAutoSizeColumnEventArgs : EventArgs
	{
	}
}
