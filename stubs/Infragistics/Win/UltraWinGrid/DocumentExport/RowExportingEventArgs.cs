// Stand-in for the vendor control library (not its code): the data of the document exporter's RowExporting event (Cancel leaves the row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class RowExportingEventArgs : CancelEventArgs
	{
		public RowExportingEventArgs(UltraGridRow gridRow, ITable table)
		{
			this.GridRow = gridRow;
			this.Table = table;
		}

		public UltraGridRow GridRow { get; private set; }
		public ITable Table { get; private set; }
	}
}
