// Stand-in for the vendor control library (not its code): the data of the Word writer's SummaryRowExporting event (Cancel leaves the row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class SummaryRowExportingEventArgs : CancelEventArgs
	{
		public SummaryRowExportingEventArgs(UltraGridSummaryRow summaryRow)
		{
			this.SummaryRow = summaryRow;
		}

		public UltraGridSummaryRow SummaryRow { get; private set; }
	}
}
