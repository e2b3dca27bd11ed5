// Stand-in for the vendor control library (not its code): the ProcessMode enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum ProcessMode
	{
		Synchronous,
		SynchronousExpanded,
		Lazy
	}
}
