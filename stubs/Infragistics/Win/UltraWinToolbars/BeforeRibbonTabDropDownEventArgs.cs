// Stand-in for the vendor control library (not its code): a tab of the minimized ribbon about to drop down (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeRibbonTabDropDownEventArgs : CancelEventArgs
	{
		public BeforeRibbonTabDropDownEventArgs(RibbonTab tab)
		{
			this.Tab = tab;
		}

		public RibbonTab Tab { get; private set; }
	}
}
