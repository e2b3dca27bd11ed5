// Stand-in for the vendor control library (not its code): event data naming a navigation bar's action button.
using System;

namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public class ActionButtonEventArgs : EventArgs
	{
		public ActionButtonEventArgs(UltraNavigationBarActionButton actionButton)
		{
			this.ActionButton = actionButton;
		}

		public UltraNavigationBarActionButton ActionButton { get; private set; }
	}
}
