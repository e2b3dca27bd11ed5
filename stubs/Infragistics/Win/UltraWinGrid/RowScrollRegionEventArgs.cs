// Stand-in for the vendor control library (not its code): the arguments of a RowScrollRegion event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowScrollRegionEventArgs : EventArgs
	{

	}
}
