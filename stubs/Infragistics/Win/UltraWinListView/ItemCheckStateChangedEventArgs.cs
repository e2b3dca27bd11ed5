// Stand-in for the vendor control library (not its code): the arguments of a ItemCheckStateChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinListView
{
	public class ItemCheckStateChangedEventArgs : EventArgs
	{
		public UltraListViewItem Item { get; set; }
	}
}
