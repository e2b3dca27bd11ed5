// Stand-in for the vendor control library (not its code): a ribbon tab about to be selected (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeRibbonTabSelectedEventArgs : CancelEventArgs
	{
		public BeforeRibbonTabSelectedEventArgs(RibbonTab tab)
		{
			this.Tab = tab;
		}

		public RibbonTab Tab { get; private set; }
	}
}
