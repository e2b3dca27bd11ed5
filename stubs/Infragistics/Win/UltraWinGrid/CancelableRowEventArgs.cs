// Stand-in for the vendor control library (not its code): the arguments of a CancelableRow event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class CancelableRowEventArgs : CancelEventArgs
	{
		public UltraGridRow Row { get; set; }
	}
}
