// Stand-in for the vendor control library (not its code): the data of the Word writer's CellExporting event: ExportValue replaces the cell's value, TableCellSettings shape the cell.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class CellExportingEventArgs : EventArgs
	{
		internal CellExportingEventArgs(UltraGridRow gridRow, UltraGridColumn gridColumn, WordTableCellSettings tableCellSettings)
		{
			this.GridRow = gridRow;
			this.GridColumn = gridColumn;
			this.TableCellSettings = tableCellSettings;
		}

		public UltraGridRow GridRow { get; private set; }
		public UltraGridColumn GridColumn { get; private set; }
		public WordTableCellSettings TableCellSettings { get; private set; }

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
