// Stand-in for the vendor control library (not its code): data of the cancelable event raised before the sorted columns change.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class ColumnSortingEventArgs : CancelEventArgs
	{
		public ColumnSortingEventArgs(SortedColumnsCollectionBase sortedColumns)
		{
			this.SortedColumns = sortedColumns;
		}

		/// <summary>The sort the change would give.</summary>
		public SortedColumnsCollectionBase SortedColumns { get; private set; }
	}
}
