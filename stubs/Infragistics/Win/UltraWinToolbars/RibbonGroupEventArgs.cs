// Stand-in for the vendor control library (not its code): a ribbon group an event is about.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonGroupEventArgs : EventArgs
	{
		public RibbonGroupEventArgs(RibbonGroup group)
		{
			this.Group = group;
		}

		public RibbonGroup Group { get; private set; }
	}
}
