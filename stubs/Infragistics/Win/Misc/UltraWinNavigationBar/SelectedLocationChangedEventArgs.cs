// Stand-in for the vendor control library (not its code): event data naming a navigation bar location.
using System;

namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public class SelectedLocationChangedEventArgs : EventArgs
	{
		public SelectedLocationChangedEventArgs(UltraNavigationBarLocation location)
		{
			this.SelectedLocation = location;
		}

		public UltraNavigationBarLocation SelectedLocation { get; private set; }
	}
}
