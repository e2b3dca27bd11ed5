// Stand-in for the vendor control library (not its code): the arguments of a BeforeRowFilterChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeRowFilterChangedEventArgs : CancelEventArgs
	{
		public ProcessMode ProcessMode { get; set; }
	}
}
