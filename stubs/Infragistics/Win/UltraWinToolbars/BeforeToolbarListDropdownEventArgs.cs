// Stand-in for the vendor control library (not its code): the list of toolbars about to drop down (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeToolbarListDropdownEventArgs : CancelEventArgs
	{
	}
}
