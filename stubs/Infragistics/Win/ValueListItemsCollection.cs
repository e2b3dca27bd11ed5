// Stand-in for the vendor control library (not its code): the items of a value list.
using System.Collections.ObjectModel;

namespace Infragistics.Win
{
	public class ValueListItemsCollection : Collection<ValueListItem>
	{
		/// <summary>Called when an item of the collection changes its CheckState.</summary>
		internal System.Action<ValueListItem> ItemCheckStateChanged;

		/// <summary>Gives the list these items belong to (a combo editor's own list).</summary>
		internal System.Func<BindableValueList> ValueListProvider;

		private BindableValueList ownList;

		/// <summary>The list over these items, whose check states it reads and sets.</summary>
		public BindableValueList ValueList
		{
			get
			{
				if (this.ValueListProvider != null)
					return this.ValueListProvider();
				return this.ownList ?? (this.ownList = new BindableValueList(this));
			}
		}

		/// <summary>Called when items are added, removed or replaced (an option set draws them again).</summary>
		internal System.Action Changed;

		protected override void InsertItem(int index, ValueListItem item)
		{
			if (item != null)
				item.Collection = this;
			base.InsertItem(index, item);
			this.Changed?.Invoke();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.Changed?.Invoke();
		}

		protected override void ClearItems()
		{
			base.ClearItems();
			this.Changed?.Invoke();
		}

		protected override void SetItem(int index, ValueListItem item)
		{
			if (item != null)
				item.Collection = this;
			base.SetItem(index, item);
			this.Changed?.Invoke();
		}

		/// <summary>Adds an item whose data value is its display text.</summary>
		public ValueListItem Add(string displayText)
		{
			return this.Add(displayText, displayText);
		}

		public void AddRange(ValueListItem[] items)
		{
			foreach (ValueListItem item in items)
				this.Add(item);
		}

		/// <summary>Removes the item at the index.</summary>
		public void Remove(int index)
		{
			this.RemoveAt(index);
		}

		/// <summary>Adds the item itself (so that an item is not taken for a data value by Add(object)).</summary>
		public new void Add(ValueListItem item)
		{
			base.Add(item);
		}

		/// <summary>Adds an item showing its data value's text (an item passed in is added as it is).</summary>
		public ValueListItem Add(object dataValue)
		{
			ValueListItem item = dataValue as ValueListItem;
			if (item != null)
			{
				base.Add(item);
				return item;
			}
			return this.Add(dataValue, dataValue == null ? null : dataValue.ToString());
		}

		public void Insert(int index, object dataValue, string displayText)
		{
			this.Insert(index, new ValueListItem(dataValue, displayText));
		}

		public ValueListItem Add(object dataValue, string displayText)
		{
			ValueListItem item = new ValueListItem(dataValue, displayText);
			this.Add(item);
			return item;
		}
	}
}
