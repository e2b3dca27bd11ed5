// Stand-in for the vendor control library (not its code): the data of the document exporter's SummaryRowExporting event (Cancel leaves the row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class SummaryRowExportingEventArgs : CancelEventArgs
	{
		public SummaryRowExportingEventArgs(UltraGridSummaryRow summaryRow, ITable table)
		{
			this.SummaryRow = summaryRow;
			this.Table = table;
		}

		public UltraGridSummaryRow SummaryRow { get; private set; }
		public ITable Table { get; private set; }
	}
}
