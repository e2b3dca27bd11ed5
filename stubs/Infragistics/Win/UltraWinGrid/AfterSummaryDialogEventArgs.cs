// Stand-in for the vendor control library (not its code): the arguments of a AfterSummaryDialog event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterSummaryDialogEventArgs : EventArgs
	{
		public UltraGridColumn Column { get; set; }
		public bool SummariesChanged { get; set; }
	}
}
