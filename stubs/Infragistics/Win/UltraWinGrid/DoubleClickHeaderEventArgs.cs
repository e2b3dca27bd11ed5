// Stand-in for the vendor control library (not its code): the arguments of a DoubleClickHeader event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class DoubleClickHeaderEventArgs : EventArgs
	{
		public HeaderBase Header { get; set; }
	}
}
