// Stand-in for the vendor control library (not its code): a ribbon tab an event is about.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonTabEventArgs : EventArgs
	{
		public RibbonTabEventArgs(RibbonTab tab)
		{
			this.Tab = tab;
		}

		public RibbonTab Tab { get; private set; }
	}
}
