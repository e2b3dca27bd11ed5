// Stand-in for the vendor control library (not its code): the tab about to be selected; setting Cancel keeps the selection.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinTabControl
{
	public class SelectedTabChangingEventArgs : CancelEventArgs
	{
		public SelectedTabChangingEventArgs(UltraTab tab)
		{
			this.Tab = tab;
		}

		public UltraTab Tab { get; private set; }
	}
}
