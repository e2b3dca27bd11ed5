// Stand-in for the vendor control library (not its code): the data of the document exporter's HeaderCellExporting event (Cancel leaves the header cell out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class HeaderCellExportingEventArgs : CancelEventArgs
	{
		public HeaderCellExportingEventArgs(HeaderBase header, HeaderTypes headerType, IGridCell reportCell, ITableCell groupHeaderCell, ITableCell bandHeaderCell)
		{
			this.Header = header;
			this.HeaderType = headerType;
			this.ReportCell = reportCell;
			this.GroupHeaderCell = groupHeaderCell;
			this.BandHeaderCell = bandHeaderCell;
		}

		public HeaderBase Header { get; private set; }
		public HeaderTypes HeaderType { get; private set; }
		public IGridCell ReportCell { get; private set; }
		public ITableCell GroupHeaderCell { get; private set; }
		public ITableCell BandHeaderCell { get; private set; }
	}
}
