// Stand-in for the vendor control library (not its code): the data of the document exporter's SummaryCellExported event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class SummaryCellExportedEventArgs : EventArgs
	{
		public SummaryCellExportedEventArgs(SummaryValue summary, int summaryLevel, IGridCell reportCell)
		{
			this.Summary = summary;
			this.SummaryLevel = summaryLevel;
			this.ReportCell = reportCell;
		}

		public SummaryValue Summary { get; private set; }
		public int SummaryLevel { get; private set; }
		public IGridCell ReportCell { get; private set; }
	}
}
