// Stand-in for the vendor control library (not its code): the data of the document exporter's CellExported event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class CellExportedEventArgs : EventArgs
	{
		public CellExportedEventArgs(UltraGridRow gridRow, UltraGridColumn gridColumn, IGridCell reportCell)
		{
			this.GridRow = gridRow;
			this.GridColumn = gridColumn;
			this.ReportCell = reportCell;
		}

		public UltraGridRow GridRow { get; private set; }
		public UltraGridColumn GridColumn { get; private set; }
		public IGridCell ReportCell { get; private set; }
	}
}
