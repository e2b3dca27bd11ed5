// Stand-in for the vendor control library (not its code): the states of an item that its appearance depends on.
using System;

namespace Infragistics.Win.UltraWinListView
{
	[Flags]
	public enum ItemStates
	{
		None = 0,
	}
}
