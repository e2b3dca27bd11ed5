// Stand-in for the vendor control library (not its code): the mouse buttons that draw a selection lasso.
using System;

namespace Infragistics.Win.UltraWinListView
{
	[Flags]
	public enum LassoSelectMode
	{
		None = 0,
		LeftMouseButton = 1,
		RightMouseButton = 2,
	}
}
