// Stand-in for the vendor control library (not its code): data for the list view's ColumnMoving event (cancel to keep the column).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinListView
{
	public class ColumnMovingEventArgs : CancelEventArgs
	{
		public ColumnMovingEventArgs(UltraListViewColumnBase column)
		{
			this.Column = column;
		}

		public UltraListViewColumnBase Column { get; private set; }
	}
}
