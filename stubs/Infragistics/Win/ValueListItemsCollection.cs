// Stand-in for the vendor control library (not its code): the items of a value list.
using System.Collections.ObjectModel;

namespace Infragistics.Win
{
	public class ValueListItemsCollection : Collection<ValueListItem>
	{
		/// <summary>Adds an item whose data value is its display text.</summary>
		public ValueListItem Add(string displayText)
		{
			return this.Add(displayText, displayText);
		}

		public ValueListItem Add(object dataValue, string displayText)
		{
			ValueListItem item = new ValueListItem(dataValue, displayText);
			this.Add(item);
			return item;
		}
	}
}
