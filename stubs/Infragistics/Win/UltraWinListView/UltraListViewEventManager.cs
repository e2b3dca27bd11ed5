// Stand-in for the vendor control library (not its code): raises the list view's events by id.
using System;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewEventManager
	{
		private readonly UltraListView listView;

		internal UltraListViewEventManager(UltraListView listView)
		{
			this.listView = listView;
		}

		public void FireEvent(UltraListViewEventIds id, EventArgs e)
		{
			if (id == UltraListViewEventIds.ColumnMoving)
				this.listView.OnColumnMoving((ColumnMovingEventArgs)e);
			else if (id == UltraListViewEventIds.ColumnMoved)
				this.listView.OnColumnMoved((ColumnMovedEventArgs)e);
		}
	}
}
