// Stand-in for the vendor control library (not its code): the data of the document exporter's SummaryRowExported event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class SummaryRowExportedEventArgs : EventArgs
	{
		public SummaryRowExportedEventArgs(UltraGridSummaryRow summaryRow, ITable table, ITable footerTable, ITableCell captionCell)
		{
			this.SummaryRow = summaryRow;
			this.Table = table;
			this.FooterTable = footerTable;
			this.CaptionCell = captionCell;
		}

		public UltraGridSummaryRow SummaryRow { get; private set; }
		public ITable Table { get; private set; }
		public ITable FooterTable { get; private set; }
		public ITableCell CaptionCell { get; private set; }
	}
}
