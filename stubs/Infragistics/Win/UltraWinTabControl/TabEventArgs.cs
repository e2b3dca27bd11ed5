// Stand-in for the vendor control library (not its code): the arguments of a tab event: the tab.
using System;

namespace Infragistics.Win.UltraWinTabControl
{
	public class TabEventArgs : EventArgs
	{
		public TabEventArgs(UltraTab tab)
		{
			this.Tab = tab;
		}

		public UltraTab Tab { get; private set; }
	}
}
