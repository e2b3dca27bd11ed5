// Stand-in for the vendor control library (not its code): the data of the document exporter's RowExported event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class RowExportedEventArgs : EventArgs
	{
		public RowExportedEventArgs(UltraGridRow gridRow, ITable table, ITable rowTable)
		{
			this.GridRow = gridRow;
			this.Table = table;
			this.RowTable = rowTable;
		}

		public UltraGridRow GridRow { get; private set; }
		public ITable Table { get; private set; }
		public ITable RowTable { get; private set; }
	}
}
