// Stand-in for the vendor control library (not its code): data of a click on a link of a formatted link label.
using System;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class LinkClickedEventArgs : EventArgs
	{
	}
}
