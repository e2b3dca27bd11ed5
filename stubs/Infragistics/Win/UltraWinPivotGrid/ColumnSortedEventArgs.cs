// Stand-in for the vendor control library (not its code): data of the event raised after the sorted columns changed.
using System;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class ColumnSortedEventArgs : EventArgs
	{
		public ColumnSortedEventArgs(UltraPivotGrid pivotGrid)
		{
			this.PivotGrid = pivotGrid;
		}

		public UltraPivotGrid PivotGrid { get; private set; }
	}
}
