// Stand-in for the vendor control library (not its code): data for the grid's BeforeSummaryDialog event (cancel stops the grid's own summary dialog).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeSummaryDialogEventArgs : CancelEventArgs
	{
		public BeforeSummaryDialogEventArgs(UltraGridColumn column)
		{
			this.Column = column;
		}

		/// <summary>The column whose summary button was pressed.</summary>
		public UltraGridColumn Column { get; private set; }
	}
}
