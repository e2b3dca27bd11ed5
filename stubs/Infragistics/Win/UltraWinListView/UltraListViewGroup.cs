// Stand-in for the vendor control library (not its code): a group of the list view's items.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewGroup
	{
		internal UltraListViewGroup(UltraListView control, string key)
		{
			this.Control = control;
			this.Key = key;
		}

		public string Key { get; private set; }
		public string Text { get; set; }
		public object Tag { get; set; }
		public bool Enabled { get; set; } = true;
		public bool Visible { get; set; } = true;
		public UltraListView Control { get; private set; }

		public bool EnabledResolved
		{
			get { return this.Enabled && (this.Control == null || this.Control.Enabled); }
		}

		/// <summary>The list view's visible items that are in this group, in order.</summary>
		internal VisibleItemsCollection VisibleItems
		{
			get
			{
				List<UltraListViewItem> items = new List<UltraListViewItem>();
				foreach (UltraListViewItem item in this.Control.VisibleItems)
					if (item.Group == this)
						items.Add(item);
				return new VisibleItemsCollection(items);
			}
		}
	}
}
