// Stand-in for the vendor control library (not its code): the arguments of a BeforeSortChange event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeSortChangeEventArgs : CancelEventArgs
	{
		public ProcessMode ProcessMode { get; set; }
	}
}
