// Stand-in for the vendor control library (not its code): a collapsed ribbon group about to drop down (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeRibbonGroupDropDownEventArgs : CancelEventArgs
	{
		public BeforeRibbonGroupDropDownEventArgs(RibbonGroup group)
		{
			this.Group = group;
		}

		public RibbonGroup Group { get; private set; }
	}
}
