// Stand-in for the vendor control library (not its code): the items of an explorer bar group.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarItemsCollection : Collection<UltraExplorerBarItem>
	{
		/// <summary>The group whose items these are.</summary>
		internal UltraExplorerBarGroup Group { get; set; }

		/// <summary>Where the group's ItemSort (else the bar's) sorts its items by text, an item goes to its place in the order, after its equals.</summary>
		protected override void InsertItem(int index, UltraExplorerBarItem item)
		{
			item.Group = this.Group;
			ItemSortType sort = this.Group == null ? ItemSortType.Default : this.Group.Settings.ItemSort;
			if (sort == ItemSortType.Default && this.Group != null && this.Group.Bar != null)
				sort = this.Group.Bar.GroupSettings.ItemSort;
			if (sort == ItemSortType.Ascending || sort == ItemSortType.Descending)
			{
				index = 0;
				while (index < this.Count && string.Compare(this[index].Text, item.Text, System.StringComparison.CurrentCulture) * (sort == ItemSortType.Descending ? -1 : 1) <= 0)
					index++;
			}
			base.InsertItem(index, item);
			this.OnItemsChanged();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.OnItemsChanged();
		}

		/// <summary>The bar lays its items out again (a scroll bar for those that don't fit).</summary>
		private void OnItemsChanged()
		{
			if (this.Group != null && this.Group.Bar != null)
				this.Group.Bar.OnGroupsChanged();
		}

		/// <summary>Adds a new item (ItemAdding can cancel it; ItemAdded follows); null when cancelled.</summary>
		public UltraExplorerBarItem Add()
		{
			UltraExplorerBarItem item = new UltraExplorerBarItem { Text = "New Item" };
			UltraExplorerBar bar = this.Group == null ? null : this.Group.Bar;
			if (bar != null && !bar.OnItemAdding(item))
				return null;
			this.Add(item);
			if (bar != null)
				bar.OnItemAdded(item);
			return item;
		}

		/// <summary>Removes the item at the index (ItemRemoving can cancel it; ItemRemoved follows).</summary>
		public new void RemoveAt(int index)
		{
			UltraExplorerBarItem item = this[index];
			UltraExplorerBar bar = this.Group == null ? null : this.Group.Bar;
			if (bar != null && !bar.OnItemRemoving(item))
				return;
			base.RemoveAt(index);
			if (bar != null)
				bar.OnItemRemoved(item);
		}

		/// <summary>Adds an item with the key and text.</summary>
		public UltraExplorerBarItem Add(string key, string text)
		{
			UltraExplorerBarItem item = new UltraExplorerBarItem { Key = key, Text = text };
			this.Add(item);
			return item;
		}

		public void AddRange(UltraExplorerBarItem[] items)
		{
			foreach (UltraExplorerBarItem item in items)
				this.Add(item);
		}
	}
}
