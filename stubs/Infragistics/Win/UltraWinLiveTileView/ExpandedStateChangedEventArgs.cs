// Stand-in for the vendor control library (not its code): data of a change between expanded and collapsed view, after it happened.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ExpandedStateChangedEventArgs : EventArgs
	{
	}
}
