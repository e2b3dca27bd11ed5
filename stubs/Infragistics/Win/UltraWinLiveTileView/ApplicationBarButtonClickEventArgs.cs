// Stand-in for the vendor control library (not its code): data of a click on a bar button.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ApplicationBarButtonClickEventArgs : EventArgs
	{
		public ApplicationBarButtonClickEventArgs(ApplicationBarButton button)
		{
			this.Button = button;
		}

		public ApplicationBarButton Button { get; private set; }
	}
}
