// Stand-in for the vendor control library (not its code): data for the list view's ColumnMoved event.
using System;

namespace Infragistics.Win.UltraWinListView
{
	public class ColumnMovedEventArgs : EventArgs
	{
		public ColumnMovedEventArgs(UltraListViewColumnBase column)
		{
			this.Column = column;
		}

		public UltraListViewColumnBase Column { get; private set; }
	}
}
