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

		private readonly System.Collections.Generic.HashSet<UltraListViewEventIds> disabled = new System.Collections.Generic.HashSet<UltraListViewEventIds>();

		/// <summary>The event is not raised until Enable.</summary>
		public void Disable(UltraListViewEventIds id)
		{
			this.disabled.Add(id);
		}

		public void Enable(UltraListViewEventIds id)
		{
			this.disabled.Remove(id);
		}

		public bool IsEnabled(UltraListViewEventIds id)
		{
			return !this.disabled.Contains(id);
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
