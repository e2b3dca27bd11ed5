// Stand-in for the vendor control library (not its code): event data of a move through the navigation toolbar's history.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class AfterNavigationEventArgs : EventArgs
	{
		public AfterNavigationEventArgs(NavigationHistoryItem currentItem)
		{
			this.CurrentItem = currentItem;
		}

		public NavigationHistoryItem CurrentItem { get; private set; }
	}
}
