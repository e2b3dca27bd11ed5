// Stand-in for the vendor control library (not its code): the data of the document exporter's CellExporting event: Cancel leaves the cell empty, ExportValue replaces its value.
using System;
using System.ComponentModel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class CellExportingEventArgs : CancelEventArgs
	{
		public CellExportingEventArgs(UltraGridRow gridRow, UltraGridColumn gridColumn, IGridCell reportCell)
		{
			this.GridRow = gridRow;
			this.GridColumn = gridColumn;
			this.ReportCell = reportCell;
		}

		public UltraGridRow GridRow { get; private set; }
		public UltraGridColumn GridColumn { get; private set; }
		public IGridCell ReportCell { get; private set; }

		private object exportValue;

		/// <summary>The value written instead of the cell's own.</summary>
		public object ExportValue
		{
			get { return this.IsExportValueSet ? this.exportValue : this.GridRow.GetCellValue(this.GridColumn); }
			set
			{
				this.exportValue = value;
				this.IsExportValueSet = true;
			}
		}

		public bool IsExportValueSet { get; private set; }
	}
}
