// Stand-in for the vendor control library (not its code): the arguments of a ButtonToolClick event.
using System;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
	public class ButtonToolClickEventArgs : EventArgs
	{
		public FilterTool Tool { get; set; }
	}
}
