// Stand-in for the vendor control library (not its code): the arguments of the list view's ItemSelectionChanged event.
using System;

namespace Infragistics.Win.UltraWinListView
{
	public class ItemSelectionChangedEventArgs : EventArgs
	{
		public ItemSelectionChangedEventArgs(UltraListViewSelectedItemsCollection selectedItems)
		{
			this.SelectedItems = selectedItems;
		}

		/// <summary>The items selected after the change.</summary>
		public UltraListViewSelectedItemsCollection SelectedItems { get; private set; }
	}
}
