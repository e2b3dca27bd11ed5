// Stand-in for the vendor control library (not its code): data of a change between expanded and collapsed view (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ExpandedStateChangingEventArgs : CancelEventArgs
	{
	}
}
