// Stand-in for the vendor control library (not its code): the value list of a combo editor, whose items can be checked.
using System;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>Holds the combo's own items; a change of an item's CheckState raises CheckStateChanged.</summary>
	public class BindableValueList : ICheckedItemList
	{
		internal BindableValueList(ValueListItemsCollection items)
		{
			this.ValueListItems = items;
		}

		public event EditorCheckedListSettings.CheckStateChangedHandler CheckStateChanged;

		public ValueListItemsCollection ValueListItems { get; private set; }

		public DropDownResizeHandleStyle DropDownResizeHandleStyle { get; set; }

		/// <summary>A value list given where a bindable one is asked for: the same items.</summary>
		public static implicit operator BindableValueList(ValueList list)
		{
			return list == null ? null : new BindableValueList(list.ValueListItems) { Source = list };
		}

		/// <summary>The value list this one was made from (its appearances still apply).</summary>
		internal ValueList Source { get; private set; }

		/// <summary>The first item with the data value, or null.</summary>
		public ValueListItem FindByDataValue(object dataValue)
		{
			foreach (ValueListItem item in this.ValueListItems)
				if (object.Equals(item.DataValue, dataValue))
					return item;
			return null;
		}

		/// <summary>Gives every item the check state.</summary>
		public void SetCheckState(CheckState checkState)
		{
			foreach (ValueListItem item in this.ValueListItems)
				item.CheckState = checkState;
		}

		public CheckState GetCheckState(int index)
		{
			return this.ValueListItems[index].CheckState;
		}

		public void SetCheckState(int index, CheckState checkState)
		{
			this.ValueListItems[index].CheckState = checkState;
		}

		/// <summary>The data values of the checked items.</summary>
		public System.Collections.IList Value
		{
			get
			{
				System.Collections.ArrayList values = new System.Collections.ArrayList();
				foreach (ValueListItem item in this.ValueListItems)
					if (item.CheckState == CheckState.Checked)
						values.Add(item.DataValue);
				return values;
			}
		}

		internal void OnCheckStateChanged(ValueListItem item)
		{
			EditorCheckedListSettings.CheckStateChangedHandler handler = this.CheckStateChanged;
			if (handler != null)
				handler(this, new EditorCheckedListSettings.CheckStateChangedEventArgs(item));
		}
	}
}
