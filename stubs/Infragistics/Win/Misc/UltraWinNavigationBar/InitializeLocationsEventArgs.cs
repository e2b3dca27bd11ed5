// Stand-in for the vendor control library (not its code): event data naming a navigation bar location.
using System;

namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public class InitializeLocationsEventArgs : EventArgs
	{
		public InitializeLocationsEventArgs(UltraNavigationBarLocation location)
		{
			this.ParentLocation = location;
		}

		public UltraNavigationBarLocation ParentLocation { get; private set; }
	}
}
