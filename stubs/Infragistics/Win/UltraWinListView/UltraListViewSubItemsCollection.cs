// Stand-in for the vendor control library (not its code): the sub-items of an item, one for each sub-item column.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewSubItemsCollection
	{
		private readonly Dictionary<UltraListViewSubItemColumn, UltraListViewSubItem> subItems = new Dictionary<UltraListViewSubItemColumn, UltraListViewSubItem>();
		private readonly UltraListViewItem item;

		internal UltraListViewSubItemsCollection(UltraListViewItem item)
		{
			this.item = item;
		}

		/// <summary>True when the column's sub-item was made (by reading or setting it) or a value was given for it.</summary>
		public bool HasSubItem(UltraListViewSubItemColumn column)
		{
			return this.subItems.ContainsKey(column) || this.GivenValueIndex(column) >= 0;
		}

		/// <summary>The column's sub-item, made on first use (holding the value given for it, if any).</summary>
		public UltraListViewSubItem this[UltraListViewSubItemColumn column]
		{
			get
			{
				UltraListViewSubItem subItem;
				if (!this.subItems.TryGetValue(column, out subItem))
				{
					int index = this.GivenValueIndex(column);
					// A sub-item given as such (rather than a value) is the column's sub-item.
					subItem = index >= 0 ? this.item.SubItemValues[index] as UltraListViewSubItem : null;
					if (subItem != null)
					{
						subItem.Item = this.item;
						subItem.Column = column;
					}
					else
					{
						subItem = new UltraListViewSubItem { Item = this.item, Column = column };
						if (index >= 0)
							subItem.Value = this.item.SubItemValues[index];
					}
					this.subItems.Add(column, subItem);
				}
				return subItem;
			}
		}

		/// <summary>The sub-item of the column with the key (the item must be in a list view).</summary>
		public UltraListViewSubItem this[string key]
		{
			get
			{
				foreach (UltraListViewSubItemColumn column in this.item.Control.SubItemColumns)
					if (column.Key == key)
						return this[column];
				return null;
			}
		}

		private int GivenValueIndex(UltraListViewSubItemColumn column)
		{
			object[] values = this.item.SubItemValues;
			UltraListView control = this.item.Control;
			if (values == null || control == null)
				return -1;
			int index = control.SubItemColumns.IndexOf(column);
			return index < values.Length ? index : -1;
		}
	}
}
